/*
 * Builds the popup context menu of filter-row conditions for the Bootstrap grid view. The
 * constructor fills eleven items, one per AutoFilterCondition, each with localized text and an ID
 * that encodes the condition and the filter-row type kinds it suits. It then copies the grid's
 * menu styles, places the popup below its anchor, and wires the client item-click script from the
 * grid's scripts. View state is off, so the items come only from this construction.
 */
using System;
using System.Linq;
using System.Text;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

using DevExpress.Data.Filtering;
using DevExpress.Utils.Localization.Internal;
using DevExpress.Web.Internal;
using DevExpress.Web.Localization;
using DevExpress.Web.Rendering;

namespace DevExpress.Web.Bootstrap.Internal {
	[System.ComponentModel.ToolboxItem(false)]
	public class BSGridViewFilterRowMenu : BootstrapPopupMenu {
		public BSGridViewFilterRowMenu(BootstrapGridView grid) {
			this.Grid = grid;
			CreateItems();
			EnableViewState = false;
			IsContextMenu = true;
			this.ParentSkinOwner = grid;
			this.ControlStyle.CopyFrom(Grid.Styles.FilterRowMenu);
			this.ItemStyle.CopyFrom(Grid.Styles.FilterRowMenuItem);
			this.PopupVerticalAlign = PopupVerticalAlign.Below;
			this.EnableClientSideAPIInternal = true;
			this.ID = "DXFilterRowMenu";
			ClientSideEvents.ItemClick = Grid.RenderHelper.Scripts.GetFilterRowMenuItemClick();
		}
		protected BootstrapGridView Grid { get; set; }
		private void CreateItems() {
			CreateItem(ASPxGridViewStringId.AutoFilterBeginsWith, AutoFilterCondition.BeginsWith);
			CreateItem(ASPxGridViewStringId.AutoFilterContains, AutoFilterCondition.Contains);
			CreateItem(ASPxGridViewStringId.AutoFilterDoesNotContain, AutoFilterCondition.DoesNotContain);
			CreateItem(ASPxGridViewStringId.AutoFilterEndsWith, AutoFilterCondition.EndsWith);
			CreateItem(ASPxGridViewStringId.AutoFilterEquals, AutoFilterCondition.Equals);
			CreateItem(ASPxGridViewStringId.AutoFilterNotEqual, AutoFilterCondition.NotEqual);
			CreateItem(ASPxGridViewStringId.AutoFilterGreater, AutoFilterCondition.Greater);
			CreateItem(ASPxGridViewStringId.AutoFilterGreaterOrEqual, AutoFilterCondition.GreaterOrEqual);
			CreateItem(ASPxGridViewStringId.AutoFilterLess, AutoFilterCondition.Less);
			CreateItem(ASPxGridViewStringId.AutoFilterLessOrEqual, AutoFilterCondition.LessOrEqual);
			// Only the Like item gets a tooltip, through the three-argument overload.
			CreateItem(ASPxGridViewStringId.AutoFilterLike, AutoFilterCondition.Like, ASPxGridViewStringId.AutoFilterLikeToolTip);
		}
		/// <summary>
		/// Adds the localized tooltip on top of the item made by the two-argument overload.
		/// </summary>
		private MenuItem CreateItem(ASPxGridViewStringId textStringId, AutoFilterCondition value, ASPxGridViewStringId tooltipStringId) {
			BootstrapMenuItem res = CreateItem(textStringId, value);
			res.ToolTip = ASPxGridViewLocalizer.GetString(tooltipStringId);
			return res;
		}
		private BootstrapMenuItem CreateItem(ASPxGridViewStringId stringId, AutoFilterCondition value) {
			BootstrapMenuItem res = Items.Add(ASPxGridViewLocalizer.GetString(stringId), GetMenuItemId(value));
			// Every item shares the group name "_", which places all conditions in one group.
			res.GroupName = "_";
			return res;
		}
		/// <summary>
		/// The ID joins the condition's integer value and its kind symbols with "|". A condition
		/// with value 4 whose valid kinds contribute symbols X and Y yields "4|XY".
		/// </summary>
		private string GetMenuItemId(AutoFilterCondition condition) {
			return String.Format("{0}|{1}", (int)condition, GetPossibleFilterRowTypeKinds(condition));
		}
		/// <summary>
		/// Like returns only the like symbol. Every other condition concatenates, in enum order,
		/// the symbol of each FilterRowTypeKind for which it is valid, and returns an empty string
		/// if none match.
		/// </summary>
		private string GetPossibleFilterRowTypeKinds(AutoFilterCondition condition) {
			if(condition == AutoFilterCondition.Like)
				return GridFilterUtils.LikeConditionSymbol;
			string res = String.Empty;
			foreach(FilterRowTypeKind value in Enum.GetValues(typeof(FilterRowTypeKind))) {
				if (GridFilterUtils.IsValidCondition(value, condition))
					res += GridFilterUtils.GetFilterRowTypeKindSymbol(value);
			}
			return res;
		}
	}
}

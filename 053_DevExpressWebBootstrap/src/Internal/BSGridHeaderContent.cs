/*
 * Builds the contents of a Bootstrap grid view column header. The text cell holds a header New
 * command button, a select-all checkbox, or both; if neither is added, it holds the caption plus
 * an optional badge. The abstract base also acts as the checkbox's owner and answers its state
 * queries from the render helper's data proxy selection. The concrete subclass narrows Column,
 * Grid and RenderHelper to grid view types, lets a caption template replace all other content, and
 * supplies the sort and filter data-toggle names.
 */
using System.Collections.Generic;
using System.Text;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

using DevExpress.Web.Internal;
using DevExpress.Web.Internal.InternalCheckBox;
using DevExpress.Web.Rendering;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Localization;

namespace DevExpress.Web.Bootstrap.Internal {
	public abstract class BSGridViewHeaderContentBase : BSGridHeaderContentBase, IBSInternalCheckBoxOwner {
		public BSGridViewHeaderContentBase(GridRenderHelper renderHelper, IWebGridColumn column, GridHeaderLocation location)
			: base(renderHelper, column, location) {
		}
		protected DevExpress.Web.Data.WebDataProxy DataProxy { get { return RenderHelper.DataProxy; } }
		protected GridCommandColumnButtonControl NewButtonControl { get; private set; }
		protected BootstrapInternalCheckBoxControl SelectAllCheckbox { get; private set; }
		protected override void CreateTextCellContent() {
			// The non-short-circuit | runs both methods even when the first returns true, so one
			// header can hold both the New button and the select-all checkbox. If either was
			// added, the caption and badge are skipped.
			if(AddNewCommandButton() | AddSelectAllCheckbox())
				return;
			base.CreateTextCellContent();
			// Only columns that implement IBootstrapGridViewColumn carry a header badge; other
			// columns get the plain caption.
			if (Column is IBootstrapGridViewColumn) {
				BootstrapBadgeProperties badge = ((IBootstrapGridViewColumn)Column).HeaderBadge;
				CreateBadgeControl(badge);
			}
		}
		/// <summary>
		/// Returns false without creating anything when the grid has no select-all checkbox at all
		/// or this column's mode is None. The ID suffix is the column's global index, so a column
		/// at index 3 gets "DXSelAllBtn3", which keeps IDs distinct across headers.
		/// </summary>
		protected bool AddSelectAllCheckbox() {
			if(!RenderHelper.HasAnySelectAllCheckbox || RenderHelper.GetSelectAllButtonMode(Column) == GridViewSelectAllCheckBoxMode.None)
				return false;
			// Passing this as the owner makes the checkbox read its label, state and flags through
			// the IBSInternalCheckBoxOwner members below.
			SelectAllCheckbox = new BootstrapInternalCheckBoxControl(this);
			SelectAllCheckbox.ID = "DXSelAllBtn" + RenderHelper.GetColumnGlobalIndex(Column);
			SelectAllCheckbox.Enabled = RenderHelper.IsSelectAllCheckboxEnabled(Column);
			Controls.Add(SelectAllCheckbox);
			return true;
		}
		/// <summary>
		/// NewButtonControl stays null when the helper says not to show the button or its factory
		/// returns null, and the result reports whether a button exists.
		/// </summary>
		protected bool AddNewCommandButton() {
			if(RenderHelper.ShouldShowNewButtonInHeader(Column)) {
				NewButtonControl = RenderHelper.CreateCommandButtonControl(Column as WebColumnBase, GridCommandButtonType.New, -1, true);
				if(NewButtonControl != null)
					Controls.Add(NewButtonControl);
			}
			return NewButtonControl != null;
		}
		/// <summary>
		/// The class name is appended after the base preparation, and only when the checkbox was
		/// created.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			if(this.SelectAllCheckbox != null)
				RenderUtils.AppendDefaultDXClassName(this.SelectAllCheckbox, "dxbs-cmd-cb");
		}
		private Dictionary<string, string> GetAccessibilityCheckBoxAttributes() {
			Dictionary<string, string> result = new Dictionary<string, string>();
			if(RenderUtils.IsHtml5Mode(this) && this.Grid.IsAccessibilityCompliantRender()) {
				result = AccessibilityUtils.CreateCheckBoxAttributes("checkbox", ((IInternalCheckBoxOwner)this).CheckState);
				result.Add("tabindex", "0");
			}
			string title = RenderHelper.GetSelectAllButtonMode(Column) == GridViewSelectAllCheckBoxMode.Page ?
				ASPxGridViewLocalizer.GetString(ASPxGridViewStringId.AlternateTextSelectAllCheckboxPage) :
				ASPxGridViewLocalizer.GetString(ASPxGridViewStringId.AlternateTextSelectAllCheckbox);
			result.Add("title", title);
			return result;
		}

		#region IBSInternalCheckBoxOwner
		/// <summary>
		/// The header checkbox has no label: the text and input ID are empty, text is hidden, and
		/// it renders inline.
		/// </summary>
		string IBSInternalCheckBoxOwner.LabelText { get { return string.Empty; } }
		/// <summary>
		/// This reads SelectAllCheckbox, so it is valid only after AddSelectAllCheckbox has created
		/// it. A disabled checkbox is always reported Unchecked. In Page mode the state reflects
		/// the rows on the current page index; otherwise it reflects all rows.
		/// </summary>
		CheckState IBSInternalCheckBoxOwner.CheckState {
			get {
				if(!SelectAllCheckbox.Enabled) return CheckState.Unchecked;
				if(RenderHelper.GetSelectAllButtonMode(Column) == GridViewSelectAllCheckBoxMode.Page)
					return RenderHelper.DataProxy.Selection.IsSelectedAllRowsOnPage(RenderHelper.DataProxy.PageIndex);
				else
					return RenderHelper.DataProxy.Selection.IsSelectedAllRows();
			}
		}
		string IBSInternalCheckBoxOwner.InputType { get { return "checkbox"; } }
		string IBSInternalCheckBoxOwner.InputID { get { return string.Empty; } }
		bool IBSInternalCheckBoxOwner.Enabled { get { return SelectAllCheckbox.Enabled; } }
		bool IBSInternalCheckBoxOwner.InlineMode { get { return true; } }
		bool IBSInternalCheckBoxOwner.HideText { get { return true; } }
		ASPxEdit IBSInternalCheckBoxOwner.CheckEdit {
			get { return null; }
		}
		string IBSInternalCheckBoxOwner.Icon {
			get { return null; }
		}
		#endregion
	}
	/// <summary>
	/// The grid view header content for a GridViewColumn, which records whether the header is
	/// rendered inside a table cell.
	/// </summary>
	public class BSGridViewHeaderContent : BSGridViewHeaderContentBase {
		public BSGridViewHeaderContent(GridViewColumn column, GridHeaderLocation location, bool inTableCell)
			: base(column.Grid.RenderHelper, column, location) {
			InTableCell = inTableCell;
		}
		/// <summary>
		/// These new properties cast the base values. They throw InvalidCastException if the grid,
		/// column or helper are not grid view types.
		/// </summary>
		public new GridViewColumn Column { get { return (GridViewColumn)base.Column; } }
		public new BootstrapGridView Grid { get { return (BootstrapGridView)base.Grid; } }
		public new GridViewRenderHelper RenderHelper { get { return (GridViewRenderHelper)base.RenderHelper; } }
		protected override bool ShowFilterButton { get { return Column.GetHasFilterButton(); } }
		protected override bool IsFilterActive { get { return Column.GetIsFiltered(); } }
		protected override string SortingDataToggle { get { return "gridview-column-sort"; } }
		protected override string FilteringDataToggle { get { return "gridview-column-filterpopup"; } }
		protected bool InTableCell { get; private set; }
		/// <summary>
		/// A caption template takes priority: when the helper adds one, the New button, select-all
		/// checkbox, caption and badge are all skipped.
		/// </summary>
		protected override void CreateTextCellContent() {
			if(RenderHelper.AddHeaderCaptionTemplateControl(Column, this, Location))
				return;
			base.CreateTextCellContent();
		}
		/// <summary>
		/// Reports controls in the text cell whenever the select-all checkbox or the New button was
		/// created.
		/// </summary>
		protected override bool IsTextCellHasControls { get { return this.SelectAllCheckbox != null || this.NewButtonControl != null; } }
		protected override bool NeedFixHeaderContentContainer {
			get {
				// This is true only for Chrome when the header is inside a table cell.
				return RenderUtils.Browser.IsChrome && InTableCell;
			}
		}
	}
}

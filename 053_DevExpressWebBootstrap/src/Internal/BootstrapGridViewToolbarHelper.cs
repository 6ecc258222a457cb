/*
 * Toolbar helper for the Bootstrap grid. It registers item settings under Bootstrap command
 * values, finds controls inside toolbar menu items and sets checked state for predefined items.
 * Item icons come from CSS classes, and item text comes from the item or its registered settings.
 */
using System.Collections.Generic;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapGridViewToolbarHelper : GridViewToolbarHelper {
		public BootstrapGridViewToolbarHelper(ASPxGridView grid) : base(grid) { }
		protected BootstrapGridView Grid { get { return (BootstrapGridView)base.Grid; } }
		/// <summary>
		/// Maps each core toolbar command to its Bootstrap counterpart; RegisterItemSettings uses
		/// it to pick the key for item settings.
		/// </summary>
		static Dictionary<GridViewToolbarCommand, BootstrapGridViewToolbarCommand> CommandLinks = new Dictionary<GridViewToolbarCommand, BootstrapGridViewToolbarCommand>() {
			{ GridViewToolbarCommand.Custom, BootstrapGridViewToolbarCommand.Custom },
			{ GridViewToolbarCommand.FullExpand, BootstrapGridViewToolbarCommand.FullExpand },
			{ GridViewToolbarCommand.FullCollapse, BootstrapGridViewToolbarCommand.FullCollapse },
			{ GridViewToolbarCommand.ClearSorting, BootstrapGridViewToolbarCommand.ClearSorting },
			{ GridViewToolbarCommand.ClearFilter, BootstrapGridViewToolbarCommand.ClearFilter },
			{ GridViewToolbarCommand.ClearGrouping, BootstrapGridViewToolbarCommand.ClearGrouping },
			{ GridViewToolbarCommand.ShowFilterRow, BootstrapGridViewToolbarCommand.ShowFilterRow },
			{ GridViewToolbarCommand.ShowFilterRowMenu, BootstrapGridViewToolbarCommand.ShowFilterRowMenu },
			{ GridViewToolbarCommand.ShowGroupPanel, BootstrapGridViewToolbarCommand.ShowGroupPanel },
			{ GridViewToolbarCommand.ShowSearchPanel, BootstrapGridViewToolbarCommand.ShowSearchPanel },
			{ GridViewToolbarCommand.ShowFooter, BootstrapGridViewToolbarCommand.ShowFooter },
			{ GridViewToolbarCommand.ShowCustomizationDialog, BootstrapGridViewToolbarCommand.ShowCustomizationDialog },
			{ GridViewToolbarCommand.Refresh, BootstrapGridViewToolbarCommand.Refresh },
			{ GridViewToolbarCommand.New, BootstrapGridViewToolbarCommand.New },
			{ GridViewToolbarCommand.Edit, BootstrapGridViewToolbarCommand.Edit },
			{ GridViewToolbarCommand.Update, BootstrapGridViewToolbarCommand.Update },
			{ GridViewToolbarCommand.Delete, BootstrapGridViewToolbarCommand.Delete },
			{ GridViewToolbarCommand.DeleteSelectedRowsOnPage, BootstrapGridViewToolbarCommand.DeleteSelectedRowsOnPage },
			{ GridViewToolbarCommand.Cancel, BootstrapGridViewToolbarCommand.Cancel },
			{ GridViewToolbarCommand.ExpandRow, BootstrapGridViewToolbarCommand.ExpandRow },
			{ GridViewToolbarCommand.CollapseRow, BootstrapGridViewToolbarCommand.CollapseRow },
			{ GridViewToolbarCommand.ExpandDetailRow, BootstrapGridViewToolbarCommand.ExpandDetailRow },
			{ GridViewToolbarCommand.CollapseDetailRow, BootstrapGridViewToolbarCommand.CollapseDetailRow },
		};
		/// <summary>
		/// Returns null when the toolbar has no menu or the item's index path resolves to no menu
		/// item; otherwise searches that menu item for the ID.
		/// </summary>
		public override Control FindControlInToolbarItem(string id, GridToolbarItem item) {
			var menu = GetToolbarMenu(item.Toolbar);
			if(menu == null)
				return null;
			var menuItem = menu.GetItemByIndexPath(item.IndexPath);
			if(menuItem == null)
				return null;
			return menuItem.FindControl(id);
		}
		/// <summary>
		/// Expects the collection's menu to be a BSGridToolbar, which supplies each item's command;
		/// only items directly in this collection are visited.
		/// </summary>
		public override void SetPredefinedItemsCheckedState(MenuItemCollection menuItems) {
			BSGridToolbar gridToolbar = menuItems.Menu as BSGridToolbar;
			foreach(MenuItem item in menuItems) {
				object itemCommand = gridToolbar.GetItemCommand(item);
				this.SetPredefinedItemCheckedState(item, itemCommand);
			}
		}
		/// <summary>
		/// The command must be a GridViewToolbarCommand. Settings are registered under the mapped
		/// Bootstrap command, and a command missing from CommandLinks registers nothing.
		/// </summary>
		protected override void RegisterItemSettings(object command, System.Action<GridToolbarItemSettingsAccessor> config) {
			GridViewToolbarCommand coreCommand = (GridViewToolbarCommand)command;
			if(CommandLinks.ContainsKey(coreCommand))
				base.RegisterItemSettings(CommandLinks[coreCommand], config);
		}
		/// <summary>
		/// Icons are given as a CSS class on the sprite properties, taken from the grid's icon
		/// classes by image name.
		/// </summary>
		protected override ImagePropertiesBase GetImageProperties(string imageName) {
			return new ImageProperties {
				SpriteProperties = { CssClass = Grid.CssClasses.GetIconCssClassForRender(imageName) }
			};
		}
		/// <summary>
		/// A non-empty item text wins. Otherwise the settings' GetText delegate is used when
		/// present, else their static Text; for example, empty item text and a null GetText return
		/// itemSettings.Text.
		/// </summary>
		protected override string GetText(MenuItem item, GridToolbarItemSettingsAccessor itemSettings) {
			if(string.IsNullOrEmpty(item.Text)) {
				return itemSettings.GetText == null
					? itemSettings.Text
					: itemSettings.GetText();
			}
			return item.Text;
		}
	}
}

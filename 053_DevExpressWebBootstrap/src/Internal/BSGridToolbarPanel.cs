/*
 * Renders each visible grid toolbar at one position as a Bootstrap menu control. For each toolbar,
 * the panel creates a menu and gives it an ID made from a fixed prefix plus the toolbar's key. It
 * then copies the enabled state, command info and the client item-click handler, and registers the
 * menu with the toolbar helper before adding it to the panel. The card view subclass also copies
 * the toolbar's CSS class and rebuilds its item tree recursively. For each item it copies the
 * properties, prepares the item for its command, and registers that command on the menu.
 */
using System.Web.Configuration;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;
using DevExpress.Utils.Text;
using DevExpress.Web.Bootstrap;
namespace DevExpress.Web.Bootstrap.Internal {
	public class BSGridToolbarPanel : ASPxInternalWebControl {
		public BSGridToolbarPanel(GridToolbarHelper toolbarHelper, GridToolbarPosition position) {
			ToolbarHelper = toolbarHelper;
			Position = position;
		}
		public const string ToolbarMenuID = "DXCTMenu";
		protected GridToolbarHelper ToolbarHelper { get; private set; }
		protected GridToolbarPosition Position { get; private set; }
		protected override void ClearControlFields() {
			ToolbarHelper.Invalidate();
		}
		protected override void CreateControlHierarchy() {
			foreach (GridToolbar toolbar in ToolbarHelper.GetAllVisibleToolbars(Position)) {
				var toolbarControl = CreateToolbar(toolbar);
				// Example: a toolbar key of 0 would give the ID "DXCTMenu0". Distinct keys keep
				// the IDs of the menus in one panel apart.
				toolbarControl.ID = GetToolbarMenuID(toolbar);
				AssignMenuProperties(toolbarControl, toolbar);
				ToolbarHelper.RegisterToolbarMenu((ASPxMenu)toolbarControl, toolbar);
				Controls.Add(toolbarControl);
			}
		}
		protected virtual BSGridToolbar CreateToolbar(GridToolbar toolbar) {
			return new BSGridToolbar(ToolbarHelper);
		}
		protected virtual void AssignMenuProperties(BSGridToolbar control, GridToolbar toolbar) {
			// View state is off, so the menu's properties are set again from the toolbar on every
			// creation instead of being restored.
			control.EnableViewState = false;
			control.Enabled = toolbar.Enabled;
			ToolbarHelper.EnsureCommandsInfo(control, toolbar.Items);
			control.ClientSideEvents.ItemClick = ToolbarHelper.ClientMenuItemClickHandler;
		}
		string GetToolbarMenuID(GridToolbar toolbar) {
			return ToolbarMenuID + ToolbarHelper.GetToolbarKey(toolbar);
		}
	}
	public class BSCardViewToolbarPanel : BSGridToolbarPanel {
		public BSCardViewToolbarPanel(BootstrapCardViewToolbarHelper toolbarHelper, GridToolbarPosition position)
			: base(toolbarHelper, position) {
		}
		protected new BootstrapCardViewToolbarHelper ToolbarHelper {
			get { return (BootstrapCardViewToolbarHelper)base.ToolbarHelper; }
		}
		protected override BSGridToolbar CreateToolbar(GridToolbar toolbar) {
			// Items are filled here, before the base assigns menu properties, so
			// EnsureCommandsInfo runs against the complete item tree.
			var control = base.CreateToolbar(toolbar);
			control.CssClasses.Control = ((BootstrapCardViewToolbar)toolbar).CssClass;
			AssignItems(control, control.Items, ((BootstrapCardViewToolbar)toolbar).Items);
			return control;
		}
		/// <summary>
		/// Top-level items also copy their Bootstrap settings. Sub-menu items go through the
		/// overload below, which does not. Recursion follows the grid item tree to any depth.
		/// </summary>
		void AssignItems(BSGridToolbar control, BootstrapToolbarItemCollection controlItems, BootstrapCardViewToolbarItemCollection gridItems) {
			foreach (BootstrapCardViewToolbarItem gridItem in gridItems) {
				var controlItem = controlItems.Add();
				AssignItemProperties(control, controlItem, gridItem);
				controlItem.SettingsBootstrap.Assign(gridItem.SettingsBootstrap);
				AssignItems(control, controlItem.Items, gridItem.Items);
			}
		}
		void AssignItems(BSGridToolbar control, BootstrapToolbarMenuItemCollection controlItems, BootstrapCardViewToolbarMenuItemCollection gridItems) {
			foreach (BootstrapCardViewToolbarMenuItem gridItem in gridItems) {
				var controlItem = controlItems.Add();
				AssignItemProperties(control, controlItem, gridItem);
				AssignItems(control, controlItem.Items, gridItem.Items);
			}
		}
		/// <summary>
		/// Badge, Image and ItemStyle are copied through Assign, while the other properties are
		/// assigned directly.
		/// </summary>
		void AssignItemProperties(BSGridToolbar control, BootstrapToolbarItemBase controlItem, BootstrapCardViewToolbarItemBase gridItem) {
			controlItem.Badge.Assign(gridItem.Badge);
			controlItem.BeginGroup = gridItem.BeginGroup;
			controlItem.Checked = gridItem.Checked;
			controlItem.ClientEnabled = gridItem.ClientEnabled;
			controlItem.ClientVisible = gridItem.ClientVisible;
			controlItem.Image.Assign(gridItem.Image);
			controlItem.ItemStyle.Assign(gridItem.ItemStyle);
			controlItem.DataItem = gridItem.DataItem;
			controlItem.DropDownMode = gridItem.DropDownMode;
			controlItem.Enabled = gridItem.Enabled;
			controlItem.GroupName = gridItem.GroupName;
			controlItem.IconCssClass = gridItem.IconCssClass;
			controlItem.Name = gridItem.Name;
			controlItem.NavigateUrl = gridItem.NavigateUrl;
			controlItem.Selected = gridItem.Selected;
			controlItem.SubMenuTemplate = gridItem.SubMenuTemplate;
			controlItem.Target = gridItem.Target;
			controlItem.Template = gridItem.Template;
			controlItem.Text = gridItem.Text;
			controlItem.TextTemplate = gridItem.TextTemplate;
			controlItem.ToolTip = gridItem.ToolTip;
			controlItem.Visible = gridItem.Visible;
			// PrepareMenuItem runs after the plain copies, so anything it sets for the command can
			// override the values copied above.
			ToolbarHelper.PrepareMenuItem(controlItem, gridItem.Command, gridItem.DisplayMode);
			control.RegisterItemCommand(controlItem, gridItem.Command);
		}
	}
}

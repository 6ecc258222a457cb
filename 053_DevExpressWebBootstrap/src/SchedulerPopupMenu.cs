/*
 * Builds the scheduler's context menus for the Bootstrap scheduler. The popup menu takes items
 * through the IDXPopupMenu interface and turns any nested popup menu into one menu item that
 * carries the nested menu's caption, id, items and group flag. It keeps view state off and tells
 * its client-side object which scheduler owns it. The view and appointment menu blocks leave
 * hierarchy preparation empty.
 */
namespace DevExpress.Web.Bootstrap {
	using System.ComponentModel;
	using System.Web.UI;
	using DevExpress.Utils.Menu;
	using System.Collections;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.XtraScheduler;
	using DevExpress.Web.ASPxScheduler.Internal;


	[ToolboxItem(false)]
	public class BootstrapSchedulerPopupMenu: BootstrapPopupMenu, IDXPopupMenu<DevExpress.XtraScheduler.SchedulerMenuItemId> {
		/// <summary>
		/// Owning scheduler, set once by the constructor; its client ID is passed to the client
		/// object.
		/// </summary>
		protected BootstrapScheduler Scheduler { get; private set; }
		public BootstrapSchedulerPopupMenu(BootstrapScheduler scheduler)
			: base() {
			Scheduler = scheduler;
			// Copies the scheduler's menu CSS classes, so the scheduler passed in must be
			// non-null.
			CssClasses.Assign(Scheduler.CssClassesMenu);
		}
		void IDXPopupMenu<SchedulerMenuItemId>.AddItem(IDXMenuItemBase<SchedulerMenuItemId> item) {
			// A nested popup menu is flattened into a single parent item rather than added itself:
			// a sub-menu with MenuId X and three items becomes an item named "X" that holds those
			// three items.
			BootstrapSchedulerPopupMenu subMenu = item as BootstrapSchedulerPopupMenu;
			if (subMenu == null)
				Items.Add(item as BootstrapSchedulerMenuItem);
			else {
				BootstrapSchedulerMenuItem menuItem = new BootstrapSchedulerMenuItem();
				menuItem.Text = ASPxMenuItemHelper.ValidateMenuCaption(subMenu.Caption);
				menuItem.Name = subMenu.MenuId.ToString();
				menuItem.Items.Assign(subMenu.Items);
				menuItem.BeginGroup = subMenu.BeginGroup;
				Items.Add(menuItem);
			}
		}
		#region Publics
		[
	DevExpressWebBootstrapLocalizedCategory("Appearance"),
	DevExpressWebBootstrapLocalizedDescription("SchedulerMenuCaption"),
DefaultValue(""), AutoFormatEnable, NotifyParentProperty(true), Localizable(false)]
		public string Caption { get; set; }
		[
	DevExpressWebBootstrapLocalizedDescription("SchedulerMenuItemsCount")
		]
		public int ItemsCount {
			// Counts only top-level items; the items of a flattened sub-menu sit inside their
			// parent item and are not counted.
			get { return Items.Count; }
		}
		[
	DevExpressWebBootstrapLocalizedCategory("Behavior"),
	DevExpressWebBootstrapLocalizedDescription("SchedulerMenuMenuId"),
		Localizable(false), AutoFormatEnable, NotifyParentProperty(true)]
		public SchedulerMenuItemId MenuId { get; set; }
		DevExpress.XtraScheduler.SchedulerMenuItemId IDXPopupMenu<DevExpress.XtraScheduler.SchedulerMenuItemId>.Id {
			get { return this.MenuId; }
			set { this.MenuId = value; }
		}
		[
	DevExpressWebBootstrapLocalizedDescription("SchedulerMenuEnableViewState"),
		DefaultValue(false), Localizable(false), AutoFormatEnable, NotifyParentProperty(true)]
		public override bool EnableViewState {
			// Reads always return false whatever was set, so this menu keeps nothing in view
			// state.
			get { return false; }
		}
		#endregion
		protected override string GetClientObjectClassName() {
			return BootstrapRenderUtils.GetClientObjectClassName<BootstrapSchedulerPopupMenu>();
		}
		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();
			RegisterIncludeScript(typeof(BootstrapScheduler), "DevExpress.Web.Bootstrap.Scripts.Scheduler.PopupMenu.js");
		}
		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			// Added before the base properties so the client menu object can find its owning
			// scheduler by client ID.
			properties.Add("ownerSchedulerId", Scheduler.ClientID);
			base.GetCreateClientObjectProperties(properties);
		}
		protected override bool CanLoadPostDataOnLoad() {
			// This menu loads no post data during Load.
			return false;
		}
		[
	DevExpressWebBootstrapLocalizedCategory("Behavior"),
	DevExpressWebBootstrapLocalizedDescription("SchedulerMenuBeginGroup"),
Localizable(false), DefaultValue(false), AutoFormatEnable, NotifyParentProperty(true)]
		public bool BeginGroup { get; set; }
	}
}

namespace DevExpress.Web.Bootstrap.Internal { 
	public class BootstrapSchedulerViewMenuBlock : DevExpress.Web.ASPxScheduler.Internal.ViewMenuBlock {
		public BootstrapSchedulerViewMenuBlock(BootstrapScheduler scheduler)
			: base(scheduler) {
		}
		/// <summary>
		/// Empty override: this block runs no hierarchy preparation of its own.
		/// </summary>
		protected internal override void PrepareControlHierarchyCore() {
		}		
	}
	public class BootstrapSchedulerAppointmentMenuBlock : DevExpress.Web.ASPxScheduler.Internal.AppointmentMenuBlock {
		public BootstrapSchedulerAppointmentMenuBlock(BootstrapScheduler scheduler)
			: base(scheduler) {
		}
		/// <summary>
		/// Empty override, as in the view menu block: no hierarchy preparation for this block.
		/// </summary>
		protected internal override void PrepareControlHierarchyCore() {
		}
	}
}

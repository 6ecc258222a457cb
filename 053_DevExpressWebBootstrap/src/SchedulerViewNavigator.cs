/*
 * Renders the scheduler's view navigator as a div that holds a toolbar with Prev, Today, Calendar
 * and Next items, where the Calendar item opens a date calendar through a sub-menu template.
 * Content is built in two steps. CreateControlContentHierarchy adds the toolbar, its named items
 * and the calendar. PrepareControlContentHierarchy then finds those items by name to set CSS
 * classes and icons and copies calendar settings, so it must run after creation. The navigator
 * block creates this navigator for a Bootstrap scheduler and gives it the scheduler's navigator
 * CSS classes.
 */
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Drawing;
	using System.Text;
	using System.ComponentModel;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Utils.Design;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;
	using DevExpress.Web.ASPxScheduler;
	using DevExpress.Web.ASPxScheduler.Rendering;
	using DevExpress.Web.ASPxScheduler.Localization;
	using DevExpress.XtraScheduler.Localization;
	using DevExpress.Web.ASPxScheduler.Internal;

	#region BootstrapSchedulerViewNavigator
	[DevExpress.Utils.ToolboxTabName("DX.18.1: Bootstrap Controls"), 
	 LicenseProvider(typeof(BootstrapLicenseProvider)),
	 DXWebToolboxItem(true),
	 DXClientDocumentationProviderWeb("BootstrapSchedulerViewNavigator")]
	public class BootstrapSchedulerViewNavigator : ASPxViewNavigator, ISimpleRenderControl {
		/// <summary>
		/// Backing field for CssClasses; stays null until first read.
		/// </summary>
		BootstrapSchedulerViewNavigatorCssClasses cssClasses;
		/// <summary>
		/// Backing field for Properties; stays null until first read, then is copied into the
		/// calendar on each preparation.
		/// </summary>
		BootstrapCalendarProperties calendarProperties;

		public BootstrapSchedulerViewNavigator()
			: base() {
			// The license check runs on every construction, before any property is used.
			LicenseUtils.ValidateLicense(typeof(BootstrapSchedulerViewNavigator));
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty), Category("Appearance")
		]
		public virtual BootstrapSchedulerViewNavigatorCssClasses CssClasses {
			get {
				// Created on first read with this control as owner; GetStateManagedObjects also
				// reads it, which forces creation.
				if (cssClasses == null)
					cssClasses = new BootstrapSchedulerViewNavigatorCssClasses(this);
				return cssClasses;
			}
		}
		[
	DevExpressWebBootstrapLocalizedCategory("Misc"),
		AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public virtual BootstrapCalendarProperties Properties {
			get {
				// Same lazy pattern as CssClasses; these settings are the source that
				// PrepareControlContentHierarchy copies into the calendar.
				if (calendarProperties == null)
					calendarProperties = new BootstrapCalendarProperties(this);
				return calendarProperties;
			}
		}
		/// <summary>
		/// Set by CreateControlContentHierarchy and cleared by ClearControlFields, so it is null
		/// outside a built hierarchy.
		/// </summary>
		protected BootstrapCalendar Calendar { get; private set; }
		protected BootstrapSchedulerToolbar Toolbar { get; private set; }
		#region Hide properties
		/// <summary>
		/// The base styling members from here to the end of the region are hidden from the property
		/// grid, serialization and IntelliSense, but still forward to the base implementation; the
		/// rendered class comes from CssClasses in PrepareOuterControlHierarchy.
		/// </summary>
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Theme {
			get { return base.Theme; }
			set { base.Theme = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[
			Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		[
		 Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Drawing.Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BackgroundImage BackgroundImage {
			get { return base.BackgroundImage; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override BorderWrapper Border {
			get { return base.Border; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderBottom {
			get { return base.BorderBottom; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderLeft {
			get { return base.BorderLeft; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderRight {
			get { return base.BorderRight; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Border BorderTop {
			get { return base.BorderTop; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Drawing.Color BorderColor {
			get { return base.BorderColor; }
			set { base.BorderColor = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.BorderStyle BorderStyle {
			get { return base.BorderStyle; }
			set { base.BorderStyle = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.Unit BorderWidth {
			get { return base.BorderWidth; }
			set { base.BorderWidth = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override System.Web.UI.WebControls.FontInfo Font {
			get { return base.Font; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override Color ForeColor {
			get { return base.ForeColor; }
			set { base.ForeColor = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Localizable(false)]
		public override string CssClass {
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override string Cursor {
			get { return base.Cursor; }
			set { base.Cursor = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ViewNavigatorImages Images {
			get { return base.Images; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ViewNavigatorStyles Styles {
			get { return base.Styles; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public override DisabledStyle DisabledStyle {
			get { return base.DisabledStyle; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new Unit Height {
			get { return base.Height; }
			set { base.Height = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ImagesBase ParentImages {
			get { return base.ParentImages; }
			set { base.ParentImages = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new StylesBase ParentStyles {
			get { return base.ParentStyles; }
			set { base.ParentStyles = value; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new DevExpress.Web.ASPxScheduler.Internal.ViewNavigatorButtonItem GotoDateButtonItem {
			get { return base.GotoDateButtonItem; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new ASPxCalendar GotoDateCalendar {
			get { return base.GotoDateCalendar; }
		}
		[
		Browsable(false), DesignerSerializationVisibility(
	DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new System.Web.UI.WebControls.WebControl CalendarPopupDiv {
			get { return base.CalendarPopupDiv; }
		}
		#endregion
		protected override System.Type GetLicenseType() {
			return typeof(BootstrapSchedulerViewNavigator);
		}
		/// <summary>
		/// Empty, so no outer wrapper controls are made; with ContentContainer returning this,
		/// content is added straight into the root element.
		/// </summary>
		protected internal override void CreateOuterControlHierarchy() {
		}
		protected internal override void PrepareOuterControlHierarchy() {
			// This is the only outer preparation step, and it overwrites any CssClass value set on
			// the control.
			CssClass = CssClasses.GetControlCssClassForRender();
		}
		protected internal override Control ContentContainer {
			get { return this; }
		}
		protected override HtmlTextWriterTag TagKey {
			// With HasRootTag returning true, the control renders its own div as the root element.
			get { return HtmlTextWriterTag.Div; }
		}
		protected override bool HasRootTag() {
			return true;
		}
		#region Hierarchy
		protected override void ClearControlFields() {
			// Clears the base fields first and then the toolbar and calendar references, so a
			// rebuilt hierarchy keeps no stale controls.
			base.ClearControlFields();
			Toolbar = null;
			Calendar = null;
		}
		protected internal override void CreateControlContentHierarchy() {
			Toolbar = new DevExpress.Web.Bootstrap.Internal.BootstrapSchedulerToolbar();
			this.Controls.Add(Toolbar);
			Toolbar.ID = "toolbar";
			// Items get names that PrepareControlContentHierarchy looks up later; only Today has
			// visible text, from the localizer, and Prev, Calendar and Next show only the icons
			// set during preparation.
			Toolbar.Items.Add("", "Prev"); 
			Toolbar.Items.Add(ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Today), "Today");
			// The Calendar item is kept so the calendar template can be attached to it below.
			BootstrapToolbarItem item = Toolbar.Items.Add("", "Calendar");			
			Toolbar.Items.Add("", "Next");
			// The calendar is not added to Controls here; it enters the control tree only through
			// the template's InstantiateIn.
			Calendar = new BootstrapSchedulerDateNavigatorCalendar();
			Calendar.ID = "calendar";
			item.SubMenuTemplate = new BootstrapSchedulerViewNavigatorCalendarTemplate(Calendar);
		}
		protected internal override void PrepareControlContentHierarchy() {
			// Uses Toolbar and Calendar from CreateControlContentHierarchy, and each name looked
			// up below must match a name added there.
			Toolbar.EnableClientSideAPI = true;
			Toolbar.CssClasses.Item = CssClasses.GetButtonCssClassForRender();
			Toolbar.Items.FindByName("Prev").IconCssClass = CssClasses.GetIconPrevCssClassForRender();
			Toolbar.Items.FindByName("Next").IconCssClass = CssClasses.GetIconNextCssClassForRender();
			Toolbar.Items.FindByName("Calendar").IconCssClass = CssClasses.GetIconCalendarCssClassForRender();
			// Properties are copied first and the scheduler's data settings are applied after
			// them, so any value the second call writes takes precedence.
			Calendar.Properties.Assign(Properties);
			SchedulerControl.AssignDataSettings(Calendar);
		}
		public override void RegisterStyleSheets() {
			// Does not call the base; only the Bootstrap system CSS is registered.
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		#region Client Side
		protected override string GetClientObjectClassName() {
			return BootstrapRenderUtils.GetClientObjectClassName<BootstrapSchedulerViewNavigator>();
		}
		protected override void RegisterIncludeScripts() {
			// The base scripts are registered before the navigator's own script.
			base.RegisterIncludeScripts();
			RegisterIncludeScript(typeof(BootstrapSchedulerViewNavigator), "DevExpress.Web.Bootstrap.Scripts.Scheduler.RelatedControls.ViewNavigator.js");
		}
		#endregion
		#endregion
		#region ViewState
		protected override IStateManager[] GetStateManagedObjects() {
			// Adds CssClasses and Properties to the base state-managed objects so their values
			// persist across postbacks; reading them here also creates them.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { CssClasses, Properties });
		}
		#endregion

	}
	#endregion
}

namespace DevExpress.Web.Bootstrap.Internal {
	using System.Web.UI;

	#region Internal
	/// <summary>
	/// Scheduler block that creates the Bootstrap navigator in place of the base one.
	/// </summary>
	public class BootstrapSchedulerViewNavigatorBlock : DevExpress.Web.ASPxScheduler.Internal.ViewNavigatorBlock {
		public BootstrapSchedulerViewNavigatorBlock(BootstrapScheduler scheduler)
			: base(scheduler) {
		}
		public BootstrapScheduler Scheduler {
			// Assumes Owner is the BootstrapScheduler given to the constructor; the cast fails for
			// any other owner type.
			get { return (BootstrapScheduler)base.Owner; }
		}
		protected BootstrapSchedulerViewNavigator ViewNavigator {
			// The cast holds for navigators built by CreateViewNavigator below.
			get { return (BootstrapSchedulerViewNavigator)base.ViewNavigator; }
		}
		protected override DevExpress.Web.ASPxScheduler.ASPxViewNavigator CreateViewNavigator() {
			return new BootstrapSchedulerViewNavigator();
		}
		protected internal override void PrepareControlHierarchyCore() {
			base.PrepareControlHierarchyCore();
			// The navigator can be null here; when present, the scheduler's view-navigator CSS
			// classes are copied after base preparation.
			if(ViewNavigator != null) {
				ViewNavigator.CssClasses.Assign(Scheduler.CssClassesViewNavigator);
			}
		}
	}

	/// <summary>
	/// Places a prebuilt calendar into the container that the toolbar's sub-menu provides.
	/// </summary>
	public class BootstrapSchedulerViewNavigatorCalendarTemplate : ITemplate {
		protected BootstrapCalendar Calendar { get; private set; }
		public BootstrapSchedulerViewNavigatorCalendarTemplate(BootstrapCalendar calendar) {
			Calendar = calendar;
		}
		public void InstantiateIn(Control container) {
			// Adds the same calendar instance each time rather than a new one, so the navigator's
			// Calendar property and the rendered calendar are one control.
			container.Controls.Add(Calendar);
		}
	}
	#endregion
}

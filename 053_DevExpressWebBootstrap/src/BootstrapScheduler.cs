/*
 * Builds a Bootstrap-styled scheduler on top of the base scheduler control. It overrides the base
 * class's factory methods so that storage, views, options, dialogs, layout, styles, render service
 * and every UI block come in Bootstrap variants. Client rendering is forced on for all views, and
 * the loading div and panel are switched off. Several CSS-class holders are created lazily and
 * merged into the view-state tracking list. They are also sent to the client along with per-label
 * and per-status CSS classes and template JSON. That JSON comes from a template-holder child
 * control that is created with the control hierarchy, cleared with the control fields, and re-sent
 * on every callback.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Text;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Security.Permissions;
using System.Collections;
using System.Collections.Generic;

using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Data;
using DevExpress.Web;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
using DevExpress.Utils.Serializing;
using DevExpress.Web.ASPxScheduler;

using DevExpress.Web.ASPxScheduler.Internal;

namespace DevExpress.Web.Bootstrap {
	#region BootstrapScheduler
	/// <summary>
	/// The control replaces the base scheduler's parts by overriding its Create* factory methods.
	/// Many inherited appearance members are shadowed here with get-only or auto-properties and
	/// hidden from designers and serialization through Browsable(false) and
	/// DesignerSerializationVisibility.Hidden.
	/// </summary>
	[
	Designer("DevExpress.Web.Bootstrap.Design.BootstrapSchedulerDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
	ToolboxTabName("DX.18.1: Bootstrap Controls"),
	DXWebToolboxItem(true),
	LicenseProvider(typeof(Internal.BootstrapLicenseProvider)),
	DXClientDocumentationProviderWeb("BootstrapScheduler")
	]
	public class BootstrapScheduler : ASPxScheduler.ASPxScheduler, DevExpress.Web.Internal.ISimpleRenderControl {
		/// <summary>
		/// Each resource name joins a dotted folder prefix to a file name; for example,
		/// BSSchedulerScriptResourceName is the folder prefix followed by "Scheduler.js".
		/// Related-control scripts nest under a second "RelatedControls." prefix. Of these names,
		/// RegisterIncludeScripts in this class registers only the Scheduler, SchedulerRendering
		/// and SchedulerViews scripts.
		/// </summary>
		protected internal const string
			BSSchedulerResourcesFolderPath = "DevExpress.Web.Bootstrap.Scripts.Scheduler.",
			BSSchedulerScriptResourceName = BSSchedulerResourcesFolderPath + "Scheduler.js",
			BSSchedulerRenderingScriptResourceName = BSSchedulerResourcesFolderPath + "SchedulerRendering.js",
			BSSchedulerViewsScriptResourceName = BSSchedulerResourcesFolderPath + "SchedulerViews.js",
			BSSchedulerAppointmentToolTipControl = BSSchedulerResourcesFolderPath + "AppointmentToolTipControl.js",
			BSSchedulerSelectionToolTipControl = BSSchedulerResourcesFolderPath + "SelectionToolTipControl.js",
			BSSchedulerAppointmentDragToolTipControl = BSSchedulerResourcesFolderPath + "AppointmentDragToolTipControl.js",
			BSSchedulerMessageBoxControl = BSSchedulerResourcesFolderPath + "MessageBoxControl.js",
			BSSchedulerPopupMenuScriptResourceName = BSSchedulerResourcesFolderPath + "PopupMenu.js",
			BSSchedulerRelatedControlsResourcesFolderPath = BSSchedulerResourcesFolderPath + "RelatedControls.",
			BSSchedulerViewSelectorScriptResourceName = BSSchedulerRelatedControlsResourcesFolderPath + "ViewSelector.js",
			BSSchedulerViewNavigatorScriptResourceName = BSSchedulerRelatedControlsResourcesFolderPath + "ViewNavigator.js",
			BSSchedulerViewVisibleIntervalScriptResourceName = BSSchedulerRelatedControlsResourcesFolderPath + "ViewVisibleInterval.js",
			BSSchedulerStatusInfoScriptResourceName = BSSchedulerRelatedControlsResourcesFolderPath + "StatusInfo.js",
			BSSchedulerStatusInfoManagerScriptResourceName = BSSchedulerRelatedControlsResourcesFolderPath + "StatusInfoManager.js",
			BSSchedulerResourceNavigatorScriptResourceName = BSSchedulerRelatedControlsResourcesFolderPath + "ResourceNavigator.js",
			BSSchedulerDateNavigatorScriptResourceName = BSSchedulerRelatedControlsResourcesFolderPath + "DateNavigator.js",
			BSSchedulerDateNavigatorCalendarScriptResourceName = BSSchedulerRelatedControlsResourcesFolderPath + "DateNavigatorCalendar.js",
			BSSchedulerTimeZoneEditScriptResourceName = BSSchedulerRelatedControlsResourcesFolderPath + "TimeZoneEdit.js";

		/// <summary>
		/// Stays null until CssClasses is first read. GetStateManagedObjects reads it, so it exists
		/// once state tracking runs.
		/// </summary>
		BootstrapSchedulerCssClasses cssClasses = null;
		[
		Description("Provides access to CSS classes applied to visual elements of the Scheduler control."),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance")
		]
		public virtual BootstrapSchedulerCssClasses CssClasses {
			get {
				// Lazy creation passes this control as owner, so each control gets its own
				// instance, made on first access.
				if(cssClasses == null)
					cssClasses = new BootstrapSchedulerCssClasses(this);
				return cssClasses;
			}
		}
		[
		Description("Contains the settings of the Views that are used to represent information within the BootstrapScheduler control."),
		DevExpress.Utils.Serializing.XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.Cached),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("View"),
		AutoFormatDisable,
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public BootstrapSchedulerViewRepository Views {
			// Uses an 'as' cast, so it yields null if base.Views is not a
			// BootstrapSchedulerViewRepository. CreateViewRepository supplies that type, and the
			// view accessors below rely on this because they dereference Views without a null
			// check.
			get { return base.Views as BootstrapSchedulerViewRepository; }
		}
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Category("View")
		]
		public BootstrapDayView DayView {
			// The per-view accessors only pass through to Views. They are hidden from
			// serialization, so view settings persist once, as content of Views.
			get { return this.Views.DayView; }
		}
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Category("View")
		]
		public BootstrapWorkWeekView WorkWeekView {
			get { return this.Views.WorkWeekView; }
		}
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Category("View")
		]
		public BootstrapWeekView WeekView {
			get { return this.Views.WeekView; }
		}
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Category("View")
		]
		public BootstrapMonthView MonthView {
			get { return this.Views.MonthView; }
		}
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Category("View")
		]
		public BootstrapTimelineView TimelineView {
			get { return this.Views.TimelineView; }
		}
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Category("View")
		]
		public BootstrapFullWeekView FullWeekView {
			get { return this.Views.FullWeekView; }
		}
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Category("View")
		]
		public BootstrapAgendaView AgendaView {
			get { return this.Views.AgendaView; }
		}

		/// <summary>
		/// Backing field for OptionsAppearance, created on first read. It is also included in
		/// GetStateManagedObjects.
		/// </summary>
		BootstrapSchedulerOptionsAppearance optionsAppearance = null;
		[
		Description(""),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Options")
		]
		public BootstrapSchedulerOptionsAppearance OptionsAppearance {
			get {
				// Created lazily with this control as owner. UseResourceColorSchemas on this
				// object gates both the client flag and the cell/header style JSON.
				if(optionsAppearance == null)
					optionsAppearance = new BootstrapSchedulerOptionsAppearance(this);
				return optionsAppearance;
			}
		}
		[
		Description("Provides access to settings of the Scheduler control's dialogs."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable,
		Category("Options")
		]
		public BootstrapSchedulerDialogsSettings OptionsDialogs { get { return (BootstrapSchedulerDialogsSettings)OptionsForms.DialogLayoutSettings; } }
		[
		Description(""),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable,
		Category("Options")
		]
		public SchedulerOptionsCustomization OptionsEditing { get { return OptionsCustomization; } }
		[
		Description("Provides access to options which specify tooltip appearance and visibility."),
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Options"),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public BootstrapSchedulerOptionsToolTips OptionsToolTips {
			get {
				// Hard cast that depends on CreateOptionsToolTips returning
				// BootstrapSchedulerOptionsToolTips. If that factory changed, this getter would
				// throw.
				return (BootstrapSchedulerOptionsToolTips)base.OptionsToolTips;
			}
		}
		[
		Description(""),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable,
		Category("Options")
		]
		public ResourceNavigator OptionsResourceNavigator { get { return ResourceNavigator; } }
		[
		Description("Provides access to the Scheduler's view options."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable,
		DevExpress.Utils.Serializing.XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.Cached),
		Category("Options")
		]
		public BootstrapSchedulerOptionsView OptionsView {
			// Hard cast that depends on CreateOptionsView creating BootstrapSchedulerOptionsView.
			// ShouldFillArea reads ResourceColorFillArea through this property.
			get { return ((BootstrapSchedulerOptionsView)base.OptionsView); }
		}
		[
		Description("Provides access to the storage object of the scheduler control."),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable,
		Category("Data")
		]
		public BootstrapSchedulerStorage Storage {
			// Hard cast that depends on CreateStorageCore returning BootstrapSchedulerStorage.
			// GetLabelCssClasses, GetStatusCssClasses and GetDialogRelatedAppointment all go
			// through it.
			get { return (BootstrapSchedulerStorage)base.Storage; }
		}
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public TimeZoneHelper TimeZoneHelper { get { return base.TimeZoneHelper; } }

		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new ResourceNavigator ResourceNavigator { get { return base.ResourceNavigator; } }

		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public new SchedulerColorSchemaCollection ResourceColorSchemas { get { return base.ResourceColorSchemas; } }

		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new SchedulerOptionsCustomization OptionsCustomization { get { return base.OptionsCustomization; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public override ASPxSchedulerOptionsForms OptionsForms { get { return base.OptionsForms; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new ASPxSchedulerOptionsMenu OptionsMenu { get { return base.OptionsMenu; } }
		/// <summary>
		/// Theme, CssClass and Cursor are plain auto-properties hidden from designers and
		/// serialization. Nothing in this class reads their values.
		/// </summary>
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public string Theme { get; set; }
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)
		]
		public string CssClass { get; set; }
		[
		Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public string Cursor { get; set; }

		/// <summary>
		/// Styles, Images and the colour, font, background and border members below are get-only
		/// pass-throughs to the base. They are hidden from designers and offer no setter through
		/// this type.
		/// </summary>
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new ASPxSchedulerStyles Styles { get { return base.Styles; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new ASPxSchedulerImages Images { get { return base.Images; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new Color BackColor { get { return base.BackColor; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new FontInfo Font { get { return base.Font; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new Color ForeColor { get { return base.ForeColor; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new BackgroundImage BackgroundImage { get { return base.BackgroundImage; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new BorderWrapper Border { get { return base.Border; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new Border BorderLeft { get { return base.BorderLeft; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new Border BorderTop { get { return base.BorderTop; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new Border BorderRight { get { return base.BorderRight; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new Border BorderBottom { get { return base.BorderBottom; } }
		/// <summary>
		/// ParentImages and ParentStyles pass both get and set through to the base; they are only
		/// hidden from designers.
		/// </summary>
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new ImagesBase ParentImages { get { return base.ParentImages; } set { base.ParentImages = value; } }
		[
		Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never),
		]
		public new StylesBase ParentStyles { get { return base.ParentStyles; } set { base.ParentStyles = value; } }
		public BootstrapScheduler() {
			// The license is validated before any other construction work of this class.
			// GetLicenseType reports the same type.
			DevExpress.Web.Internal.LicenseUtils.ValidateLicense(typeof(BootstrapScheduler));
		}
		protected override Type GetLicenseType() {
			return typeof(BootstrapScheduler);
		}
		protected override ASPxSchedulerStorage CreateStorageCore() {
			return new BootstrapSchedulerStorage(this);
		}
		protected internal override void AssignDataSettings(ASPxCalendar calendar) {
			base.AssignDataSettings(calendar);
			// Runs after the base assignment, so the calendar's selected date is always the
			// client's current date, whatever the base set.
			calendar.SelectedDate = GetClientTodayDate();
		}
		protected internal override ASPxSchedulerOptionsForms CreateOptionsForms() {
			return new BootstrapSchedulerDialogOptions(this);
		}
		protected internal override ASPxSchedulerOptionsToolTips CreateOptionsToolTips() {
			return new BootstrapSchedulerOptionsToolTips();
		}
		protected internal override ASPxInnerSchedulerControl CreateInnerControl() {
			return new Internal.BootstrapInnerSchedulerControl(this);
		}
		protected override SchedulerViewRepositoryBase CreateViewRepository() {
			return new BootstrapSchedulerViewRepository();
		}
		protected override SchedulerOptionsViewBase CreateOptionsView() {
			return new BootstrapSchedulerOptionsView();
		}
		protected internal override bool ViewModelDialogsAllowed() {
			// Always allows view-model dialogs for this control.
			return true;
		}
		protected internal override ISchedulerCallbackCommandManager CreateCallbackCommandManager() {
			return new Internal.BootstrapSchedulerCallbackCommandManager(this);
		}
		protected internal override bool AllowCustomFieldsAutoUpdating {
			get {
				// Always true for this control.
				return true;
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Merges the base state-managed objects with nine Bootstrap objects. Reading each
			// property here creates it if needed, so all nine are always present in the list the
			// base class tracks.
			return DevExpress.Web.Internal.ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
				new IStateManager[]{
					CssClasses,
					CssClassesFormEditors,
					CssClassesMenu,
					CssClassesPopupForm,
					CssClassesResourceNavigatorPager,
					CssClassesResourceNavigatorTokens,
					CssClassesViewNavigator,
					CssClassesViewSelector,
					OptionsAppearance
				});
		}
		/// <summary>
		/// No server-side loading div or panel. Loading-panel settings go to the client through
		/// CreateLoadingPanelProperties in GetCreateClientObjectProperties.
		/// </summary>
		protected override bool HasLoadingDiv() { return false; }
		protected override bool HasLoadingPanel() { return false; }
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		AutoFormatDisable,
		DefaultValue(true),
		Description("This member is not in effect for this class. It is overridden only for the purpose of preventing it from appearing in Microsoft Visual Studio designer tools."),
		Category("Behavior")
		]
		public override bool EnableClientRender { get { return true; } set { } }
		/// <summary>
		/// Client rendering is on for the control, for views, and for every view type, whatever the
		/// SchedulerViewType argument.
		/// </summary>
		protected internal override bool IsClientRenderEnabled() {
			return true;
		}
		protected internal override bool IsClientRenderForViewsEnabled() {
			return true;
		}
		protected internal override bool CanClientRenderForView(SchedulerViewType viewType) {
			return true;
		}
		protected internal override AppointmentSelectionAppearanceMode GetAppointmentSelectionAppearanceMode() {
			// Selected appointments are always shown with an outer border.
			return AppointmentSelectionAppearanceMode.OuterBorder;
		}
		protected override ASPxScheduler.Rendering.SchedulerLayoutBuilder CreateLayoutBuilder() {
			return new Internal.BootstrapSchedulerLayoutBuilder(this);
		}
		protected override void GetCreateClientObjectProperties(System.Collections.IDictionary properties) {
			// Base properties are added first, then Bootstrap additions. Dictionary Add throws on
			// a key already present, so these keys must not also be added by the base.
			base.GetCreateClientObjectProperties(properties);
			Internal.BootstrapRenderUtils.CreateLoadingPanelProperties(properties, OptionsLoadingPanel, true);
			properties.Add("cssClasses", CssClasses.GetClientCssClasses());
			if(OptionsAppearance.UseResourceColorSchemas)
				properties.Add("useResourceColorSchemas", true);
			// Label and status entries may be null when no label or status has CSS classes.
			// Templates are null before CreateControlHierarchy has run.
			properties.Add("labelCssClasses", GetLabelCssClasses());
			properties.Add("statusCssClasses", GetStatusCssClasses());
			properties.Add("templates", GetTemplatesJson());
		}
		/// <summary>
		/// Maps each label's position in the full label collection to its CSS classes. Labels that
		/// are not BootstrapAppointmentLabel, or that have neither class set, are skipped, but the
		/// positions of the rest are kept. For example, labels [A with no classes, B with
		/// background "x"] give {1: {BackgroundCssClasses = "x", TextCssClass = null}}.
		/// </summary>
		protected Hashtable GetLabelCssClasses() {
			Hashtable result = new Hashtable();
			BootstrapAppointmentLabelCollection labels = Storage.Appointments.Labels;
			labels.ForEach(l => {
				BootstrapAppointmentLabel label = l as BootstrapAppointmentLabel;
				if(label != null) {
					if(!string.IsNullOrEmpty(label.BackgroundCssClass) || !string.IsNullOrEmpty(label.TextCssClass)) {
						// IndexOf searches the whole collection for each label, so each key is the
						// label's real position, not a count of the entries added so far.
						result.Add(labels.IndexOf(l), new { BackgroundCssClasses = label.BackgroundCssClass, TextCssClass = label.TextCssClass });
					}
				}
			});
			// Returns null instead of an empty table when no label has CSS classes.
			return result.Count > 0 ? result : null;
		}
		/// <summary>
		/// Maps each status's position in the status collection to its CssClass, keeping only
		/// BootstrapAppointmentStatus entries with a non-empty class. For example, statuses [Free
		/// with no class, Busy with "b"] give {1: {CssClasses = "b"}}. Returns null when the table
		/// would be empty.
		/// </summary>
		protected Hashtable GetStatusCssClasses() {
			Hashtable result = new Hashtable();
			BootstrapAppointmentStatusCollection statuses = Storage.Appointments.Statuses;
			statuses.ForEach(s => {
				BootstrapAppointmentStatus status = s as BootstrapAppointmentStatus;
				if(status != null) {
					if(!string.IsNullOrEmpty(status.CssClass)) {
						result.Add(statuses.IndexOf(s), new { CssClasses = status.CssClass });
					}
				}
			});
			return result.Count > 0 ? result : null;
		}
		protected override void GetCreateClientObjectPropertiesScript(StringBuilder sb, string localVarName, string clientName) {
			// Adds nothing of its own; it only calls the base.
			base.GetCreateClientObjectPropertiesScript(sb, localVarName, clientName);
		}
		public override void RegisterStyleSheets() {
			// Registers only the Bootstrap system CSS; base.RegisterStyleSheets is not called.
			Internal.BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		protected override void RegisterIncludeScripts() {
			// Base scripts come first, then the Bootstrap base scripts, then the three scheduler
			// scripts in the order Scheduler, Rendering, Views.
			base.RegisterIncludeScripts();
			Internal.BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapScheduler), BSSchedulerScriptResourceName);
			RegisterIncludeScript(typeof(BootstrapScheduler), BSSchedulerRenderingScriptResourceName);
			RegisterIncludeScript(typeof(BootstrapScheduler), BSSchedulerViewsScriptResourceName);
		}
		protected override bool IsStateIncludeScriptEnabled() {
			// The state include script follows the general script-enabled setting.
			return IsScriptEnabled();
		}
		protected override string GetClientObjectClassName() {
			// The client class name is derived from this type through the shared Bootstrap render
			// helper.
			return Internal.BootstrapRenderUtils.GetClientObjectClassName<BootstrapScheduler>();
		}
		/// <summary>
		/// Each Create*Block override below supplies the Bootstrap variant of a UI block, passing
		/// this control as owner.
		/// </summary>
		protected internal override ViewSelectorBlock CreateViewSelectorBlock() {
			return new Internal.BootstrapSchedulerViewSelectorBlock(this);
		}
		protected internal override ViewNavigatorBlock CreateViewNavigatorBlock() {
			return new Internal.BootstrapSchedulerViewNavigatorBlock(this);
		}
		protected internal override ViewVisibleIntervalBlock CreateViewVisibleIntervalBlock() {
			return new Internal.BootstrapSchedulerViewVisibleIntervalBlock(this);
		}
		protected internal override MenuControlBlockBase CreateAppointmentMenuBlock() {
			return new Internal.BootstrapSchedulerAppointmentMenuBlock(this);
		}
		protected internal override CommonControlsBlock CreateCommonControlsBlock() {
			return new Internal.BootstrapSchedulerCommonControlsBlock(this);
		}
		protected internal override FormBlock CreateFormBlock() {
			return new Internal.BootstrapSchedulerFormBlock(this);
		}
		protected internal override InplaceEditorFormBlock CreateInplaceEditorFormBlock() {
			return new Internal.BootstrapSchedulerInplaceEditorFormBlock(this);
		}
		protected internal override MessageBoxBlock CreateMessageBoxBlock() {
			return new Internal.BootstrapSchedulerMessageBoxBlock(this);
		}
		protected internal override NavigationButtonsBlock CreateNavigationButtonsBlock() {
			return new Internal.BootstrapSchedulerNavigationButtonsBlock(this);
		}
		protected internal override ResourceNavigatorBlock CreateResourceNavigatorBlock() {
			return new Internal.BootstrapSchedulerResourceNavigatorBlock(this);
		}
		protected internal override SchedulerStatusInfoManagerBlock CreateStatusInfoManagerBlock() {
			return new Internal.BootstrapSchedulerStatusInfoManagerBlock(this);
		}
		protected internal override ToolTipControlBlock CreateToolTipControlBlock() {
			return new Internal.BootstrapSchedulerToolTipControlBlock(this);
		}
		protected internal override MenuControlBlockBase CreateViewMenuBlock() {
			return new Internal.BootstrapSchedulerViewMenuBlock(this);
		}
		protected internal override ASPxSchedulerContainerControl CreateContainerControl() {
			return new Internal.BootstrapSchedulerContainerControl(this);
		}
		protected internal override bool CanGenerateStyleSheetForEntityStyles() {
			// Always allows a style sheet to be generated for entity styles.
			return true;
		}
		protected internal override Hashtable CreateExtractedCssRules() {
			Hashtable result = base.CreateExtractedCssRules();
			// Sets the "alc" entry to label fore-colour rules built from Storage. This assignment
			// replaces any value the base put under that key.
			result["alc"] = Internal.BoostrapExtractedCssStylesheetHelper.GetLabelsForeColorCssRules(Storage);
			return result;
		}
		protected override bool NeedCellStylesJson() {
			// Cell and header style JSON are produced only when resource colour schemas are
			// enabled and the fill area matches. For example, with UseResourceColorSchemas true
			// and fill area All, both are produced; with Header, only the header JSON; with
			// UseResourceColorSchemas false, neither.
			return ShouldFillArea(ResourceColorFillArea.Cell, OptionsView.ResourceColorFillArea);
		}
		protected override bool NeedHeaderStylesJson() {
			return ShouldFillArea(ResourceColorFillArea.Header, OptionsView.ResourceColorFillArea);
		}
		bool ShouldFillArea(ResourceColorFillArea expectedFillArea, ResourceColorFillArea fillArea) {
			// Fill area All satisfies both the Cell and the Header checks.
			return OptionsAppearance.UseResourceColorSchemas && (fillArea == expectedFillArea || fillArea == ResourceColorFillArea.All);
		}
		protected override StylesBase CreateStyles() {
			return new Internal.BootstrapSchedulerStyles(this);
		}
		protected override ASPxScheduler.Services.Internal.ISchedulerRenderService CreateRenderService() {
			return new Internal.BootstrapSchedulerRenderService(this);
		}

		/// <summary>
		/// Each CssClasses* field below starts null and is created lazily by its getter with this
		/// control as owner. All of them are also listed in GetStateManagedObjects.
		/// </summary>
		BootstrapSchedulerFormEditorsCssClasses cssClassesFormEditors = null;
		[
		Description("Provides access to CSS classes applied to visual elements of the Scheduler control's form editors."),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance")
		]
		public virtual BootstrapSchedulerFormEditorsCssClasses CssClassesFormEditors {
			get {
				if(cssClassesFormEditors == null)
					cssClassesFormEditors = new BootstrapSchedulerFormEditorsCssClasses(this);
				return cssClassesFormEditors;
			}
		}

		BootstrapSchedulerMenuCssClasses cssClassesMenu = null;
		[
		Description("Provides access to CSS classes applied to visual elements of the Scheduler control's menus."),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance")
		]
		public virtual BootstrapSchedulerMenuCssClasses CssClassesMenu {
			get {
				if(cssClassesMenu == null)
					cssClassesMenu = new BootstrapSchedulerMenuCssClasses(this);
				return cssClassesMenu;
			}
		}

		BootstrapSchedulerPopupFormCssClasses cssClassesPopupForm = null;
		[
		Description("Provides access to CSS classes applied to visual elements of the Scheduler control's popup form editors."),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance")
		]
		public virtual BootstrapSchedulerPopupFormCssClasses CssClassesPopupForm {
			get {
				if(cssClassesPopupForm == null)
					cssClassesPopupForm = new BootstrapSchedulerPopupFormCssClasses(this);
				return cssClassesPopupForm;
			}
		}

		BootstrapSchedulerResourceNavigatorPagerCssClasses cssClassesResourceNavigatorPager = null;
		[
		Description("Provides access to CSS classes applied to visual elements of the Scheduler Resource Navigator's pager."),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance")
		]
		public virtual BootstrapSchedulerResourceNavigatorPagerCssClasses CssClassesResourceNavigatorPager {
			get {
				if(cssClassesResourceNavigatorPager == null)
					cssClassesResourceNavigatorPager = new BootstrapSchedulerResourceNavigatorPagerCssClasses(this);
				return cssClassesResourceNavigatorPager;
			}
		}

		BootstrapSchedulerResourceNavigatorTokensCssClasses cssClassesResourceNavigatorTokens = null;
		[
		Description("Provides access to CSS classes applied to visual elements of the Scheduler Resource Navigator's tokens."),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance")
		]
		public virtual BootstrapSchedulerResourceNavigatorTokensCssClasses CssClassesResourceNavigatorTokens {
			get {
				if(cssClassesResourceNavigatorTokens == null)
					cssClassesResourceNavigatorTokens = new BootstrapSchedulerResourceNavigatorTokensCssClasses(this);
				return cssClassesResourceNavigatorTokens;
			}
		}

		BootstrapSchedulerViewNavigatorCssClasses cssClassesViewNavigator = null;
		[
		Description("Provides access to CSS classes applied to visual elements of the Scheduler control's View Navigator."),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance")
		]
		public virtual BootstrapSchedulerViewNavigatorCssClasses CssClassesViewNavigator {
			get {
				if(cssClassesViewNavigator == null)
					cssClassesViewNavigator = new BootstrapSchedulerViewNavigatorCssClasses(this);
				return cssClassesViewNavigator;
			}
		}

		BootstrapSchedulerViewSelectorCssClasses cssClassesViewSelector = null;
		[
		Description("Provides access to CSS classes applied to visual elements of the Scheduler control's View Selector."),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance")
		]
		public virtual BootstrapSchedulerViewSelectorCssClasses CssClassesViewSelector {
			get {
				if(cssClassesViewSelector == null)
					cssClassesViewSelector = new BootstrapSchedulerViewSelectorCssClasses(this);
				return cssClassesViewSelector;
			}
		}
		/// <summary>
		/// A single static key object shared by every instance. It identifies this event's handlers
		/// in each control's Events list.
		/// </summary>
		internal static readonly object onBootstrapPopupMenuShowing = new object();
		[
		Category("Scheduler"),
		Description("Occurs before a popup menu is created and allows menu customization.")
		]
		public event BootstrapSchedulerPopupMenuShowingEventHandler PopupMenuShowing {
			add { Events.AddHandler(onBootstrapPopupMenuShowing, value); }
			remove { Events.RemoveHandler(onBootstrapPopupMenuShowing, value); }
		}
		protected internal override void RaisePopupMenuShowing(ASPxPopupMenu menu) {
			// Hard cast of the menu to BootstrapSchedulerPopupMenu, so any other menu type throws
			// InvalidCastException. base.RaisePopupMenuShowing is not called, so only handlers of
			// this event are raised.
			BootstrapSchedulerPopupMenuShowingEventArgs ea = new BootstrapSchedulerPopupMenuShowingEventArgs((BootstrapSchedulerPopupMenu)menu);
			BootstrapSchedulerPopupMenuShowingEventHandler handler = (BootstrapSchedulerPopupMenuShowingEventHandler)Events[onBootstrapPopupMenuShowing];
			// The event is raised only when at least one handler is attached.
			if(handler != null)
				handler(this, ea);
		}
		/// <summary>
		/// Set in CreateControlHierarchy and reset in ClearControlFields. While it is null,
		/// GetTemplatesJson returns null.
		/// </summary>
		protected Internal.BootstrapSchedulerTemplateHolder TemplatesHolder { get; private set; }
		protected override void ClearControlFields() {
			base.ClearControlFields();
			// Reset after the base clears its fields, so no stale holder survives into the next
			// hierarchy build.
			TemplatesHolder = null;
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			// Created after the base hierarchy, so the holder is added after the base children.
			// The fixed ID "TH" gives it a stable child ID.
			TemplatesHolder = new Internal.BootstrapSchedulerTemplateHolder(this);
			TemplatesHolder.ID = "TH";
			this.Controls.Add(TemplatesHolder);
		}
		protected override void ProcessCallback(Hashtable result) {
			base.ProcessCallback(result);
			// Every callback result gets fresh template JSON, overwriting any "templates" entry
			// the base wrote.
			result["templates"] = GetTemplatesJson();
		}
		protected IDictionary GetTemplatesJson() {
			// Returns null while no holder exists, for example before the hierarchy is built or
			// after the fields are cleared.
			if(TemplatesHolder == null)
				return null;
			return TemplatesHolder.GetTemplatesJson();
		}

		protected internal Appointment GetDialogRelatedAppointment() {
			// Cached until the stored appointment is null or disposed. The currently edited
			// appointment is tried first; if there is none, a new Normal appointment is created
			// through Storage and given the id "_APTNULL". Once cached, a later edited appointment
			// is not picked up until the cached one is disposed.
			if(dialogRelatedAppointment == null || dialogRelatedAppointment.IsDisposed) {
				dialogRelatedAppointment = GetEditedAppointment();
				if(dialogRelatedAppointment == null) {
					dialogRelatedAppointment = Storage.CreateAppointment(AppointmentType.Normal);
					dialogRelatedAppointment.SetId("_APTNULL");
				}
			}
			return dialogRelatedAppointment;
		}
		/// <summary>
		/// Holds the appointment returned by GetDialogRelatedAppointment. It is filled on first
		/// call, not at construction.
		/// </summary>
		Appointment dialogRelatedAppointment = null;
	}
	#endregion
}

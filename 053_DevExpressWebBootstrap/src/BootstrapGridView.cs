using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Design;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Utils.Editors;
using DevExpress.Web;
using DevExpress.Web.Design;
using DevExpress.Web.Internal;
using DevExpress.Web.Localization;
using DevExpress.Web.Rendering;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Bootstrap.Localization;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Grid control whose public surface mirrors the base grid but exposes Bootstrap-specific
	/// types. It also implements IBootstrapGridCssClassesOwner so shared Bootstrap rendering code
	/// can read its four CSS class collections through base types.
	/// </summary>
	[
	DXWebToolboxItem(true),
	LicenseProvider(typeof(BootstrapLicenseProvider)),
	DevExpress.Utils.Design.DXClientDocumentationProviderWeb("BootstrapGridView"),
	DesignerAttribute("DevExpress.Web.Bootstrap.Design.BootstrapGridViewDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a"),
	ToolboxTabName("DX.18.1: Bootstrap Controls")
	]
	public class BootstrapGridView : ASPxGridView, ISimpleRenderControl, IBootstrapGridCssClassesOwner {
		/// <summary>
		/// Embedded script resource names registered in RegisterIncludeScripts. The first two are
		/// always included, while each of the other five is included only when its feature flag
		/// there is true.
		/// </summary>
		protected internal const string BSGridViewScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.GridView.GridView.js";
		protected internal const string BSGridViewFilterHelperScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.GridView.FilterHelper.js";
		protected internal const string BSGridViewBatchEditingScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.GridView.BatchEditing.js";
		protected internal const string BSGridViewCellFocusScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.GridView.CellFocus.js";
		protected internal const string BSGridViewAdaptivityScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.GridView.ColumnAdaptivity.js";
		protected internal const string BSGridViewCustDialogScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.GridView.CustomizationDialog.js";
		protected internal const string BSGridViewTableHelperScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.GridView.TableHelper.js";
		/// <summary>
		/// Backing fields for the lazily created CSS class collections. Each stays null until its
		/// property getter first runs, and GetStateManagedObjects reads every getter, so all of
		/// them exist once view state tracking starts.
		/// </summary>
		private BootstrapGridViewCssClasses cssClasses;
		private BootstrapGridViewPagerCssClasses cssClassesPager;
		private BootstrapGridViewEditorCssClasses cssClassesEditor;
		private BootstrapGridViewFormLayoutCssClasses cssClassesFormLayout;
		/// <summary>
		/// Created on first access of SettingsBootstrap and then reused, like the CSS class fields.
		/// </summary>
		private BootstrapGridViewBootstrapSpecificSettings settingsBootstrap;
		/// <summary>
		/// The license check runs for every instance, and it runs after the base constructor, so
		/// the base grid is already set up when it executes.
		/// </summary>
		public BootstrapGridView() : base() {
			LicenseUtils.ValidateLicense(typeof(BootstrapGridView));
		}
		#region CSS classes
		/// <summary>
		/// Created on first read and owned by this grid, which passes itself to the constructor.
		/// GetCreateClientObjectProperties serializes its client-side part under the "cssClasses"
		/// key.
		/// </summary>
		[
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance"),
		Description("Provides access to CSS classes applied to visual elements of the Grid View control.")
		]
		public virtual BootstrapGridViewCssClasses CssClasses {
			get {
				if(cssClasses == null)
					cssClasses = new BootstrapGridViewCssClasses(this);
				return cssClasses;
			}
		}
		/// <summary>
		/// Lazily created on first read. The explicit IBootstrapGridCssClassesOwner.CssClassesPager
		/// getter returns this same instance.
		/// </summary>
		[
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance"),
		Description("Provides access to CSS classes applied to the pager's visual elements.")
		]
		public virtual BootstrapGridViewPagerCssClasses CssClassesPager {
			get {
				if(cssClassesPager == null)
					cssClassesPager = new BootstrapGridViewPagerCssClasses(this);
				return cssClassesPager;
			}
		}
		/// <summary>
		/// Lazily created. The instance is shared with the explicit interface getter, so class
		/// names set here reach any renderer that reads the grid through
		/// IBootstrapGridCssClassesOwner.
		/// </summary>
		[
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance"),
		Description("Provides access to CSS classes applied to visual elements of cell editors.")
		]
		public virtual BootstrapGridViewEditorCssClasses CssClassesEditor {
			get {
				if(cssClassesEditor == null)
					cssClassesEditor = new BootstrapGridViewEditorCssClasses(this);
				return cssClassesEditor;
			}
		}
		/// <summary>
		/// Lazily created. It is also merged into the state-managed objects, so values changed at
		/// runtime follow the view state cycle of the grid.
		/// </summary>
		[
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance"),
		Description("Provides access to CSS classes applied to the form layout's visual elements.")
		]
		public virtual BootstrapGridViewFormLayoutCssClasses CssClassesFormLayout {
			get {
				if(cssClassesFormLayout == null)
					cssClassesFormLayout = new BootstrapGridViewFormLayoutCssClasses(this);
				return cssClassesFormLayout;
			}
		}
		#endregion
		#region Bootstrap-specific settings
		/// <summary>
		/// Created on first read and held for the lifetime of the grid. It is the last object
		/// merged into the state-managed list in GetStateManagedObjects.
		/// </summary>
		[
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance"),
		Description("Provides access to the BootstrapGridView's rendering settings affecting features specific to the Bootstrap framework.")
		]
		public BootstrapGridViewBootstrapSpecificSettings SettingsBootstrap {
			get {
				if(settingsBootstrap == null) {
					settingsBootstrap = new BootstrapGridViewBootstrapSpecificSettings(this);
				}
				return settingsBootstrap;
			}
		}
		#endregion
		#region Settings
		/// <summary>
		/// Returns the base settings object cast to the Bootstrap type. The cast succeeds as long
		/// as that object is the one built by the CreateGridSettings override below; any other type
		/// would throw InvalidCastException here.
		/// </summary>
		[
		Category("Settings"),
		Description("Provides access to the BootstrapGridView's display options."),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		]
		public new BootstrapGridViewSettings Settings {
			get { return (BootstrapGridViewSettings)base.Settings; }
		}
		/// <summary>
		/// Same cast pattern as Settings, which depends on CreateAdaptivitySettings returning the
		/// Bootstrap adaptivity type.
		/// </summary>
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		Description("Provides access to the grid layout adaptivity settings.")
		]
		public new BootstrapGridViewAdaptivitySettings SettingsAdaptivity {
			get { return (BootstrapGridViewAdaptivitySettings)base.SettingsAdaptivity; }
		}
		/// <summary>
		/// The behavior settings object is created by CreateBehaviorSettings, and this getter only
		/// narrows its static type.
		/// </summary>
		[
		Category("Settings"),
		Description("Provides access to the BootstrapGridView's behavior settings."),
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		]
		public new BootstrapGridViewBehaviorSettings SettingsBehavior {
			get { return (BootstrapGridViewBehaviorSettings)base.SettingsBehavior; }
		}
		/// <summary>
		/// Narrows the base cookie settings to the type produced by CreateCookiesSettings.
		/// </summary>
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		Description("Provides access to the BootstrapGridView's cookie and layout settings.")
		]
		public new BootstrapGridViewCookiesSettings SettingsCookies {
			get { return (BootstrapGridViewCookiesSettings)base.SettingsCookies; }
		}
		/// <summary>
		/// Pager settings come from CreateSettingsPager. AutoFormatEnable lets auto-format presets
		/// include them, which the neighboring settings that carry AutoFormatDisable do not allow.
		/// </summary>
		[
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		Description("Provides access to the Pager's settings.")
		]
		public new BootstrapGridViewPagerSettings SettingsPager {
			get { return (BootstrapGridViewPagerSettings)base.SettingsPager; }
		}
		/// <summary>
		/// Narrows to the type built by CreateSettingsEditing. GetPostponedStartupScript reads
		/// BatchEditSettings from it when batch editing is allowed.
		/// </summary>
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		Description("Provides access to the BootstrapGridView's editing settings.")
		]
		public new BootstrapGridViewEditingSettings SettingsEditing {
			get { return (BootstrapGridViewEditingSettings)base.SettingsEditing; }
		}
		/// <summary>
		/// Narrows to the type returned by CreateCommandButtonSettings. The class name is plural
		/// here, while the property name is singular.
		/// </summary>
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		AutoFormatEnable,
		Description("Gets the settings of the BootstrapGridView's command buttons.")
		]
		public new BootstrapGridViewCommandButtonsSettings SettingsCommandButton {
			get { return (BootstrapGridViewCommandButtonsSettings)base.SettingsCommandButton; }
		}
		/// <summary>
		/// Narrows to the popup settings type from CreatePopupSettings.
		/// </summary>
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		Description("Provides access to the settings of different grid popup elements.")
		]
		public new BootstrapGridViewPopupControlSettings SettingsPopup {
			get { return (BootstrapGridViewPopupControlSettings)base.SettingsPopup; }
		}
		/// <summary>
		/// Narrows to the text settings type from CreateSettingsText.
		/// </summary>
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		Description("Provides access to the BootstrapGridView's text settings.")
		]
		public new BootstrapGridViewTextSettings SettingsText {
			get { return (BootstrapGridViewTextSettings)base.SettingsText; }
		}
		/// <summary>
		/// Narrows to the type built by CreateDataSecuritySettings. The cast only changes the
		/// static type; edit, insert and delete permissions are still held and applied by the base
		/// grid.
		/// </summary>
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		Description("Provides access to the BootstrapGridView's security settings that allow you to enable or disable data modification operations such as editing, inserting and deleting.")
		]
		public new BootstrapGridViewDataSecuritySettings SettingsDataSecurity {
			get { return (BootstrapGridViewDataSecuritySettings)base.SettingsDataSecurity; }
		}
		#endregion
		#region Columns
		/// <summary>
		/// Columns are held by the base grid and created through CreateColumnCollection, so this
		/// cast yields the Bootstrap collection built there.
		/// </summary>
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		DefaultValue(null),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		MergableProperty(false),
		Category("Data"),
		Description("Provides access to the BootstrapGridView control's column collection."),
		TypeConverter(typeof(UniversalCollectionTypeConverter)),
		AutoFormatDisable,
		]
		public new BootstrapGridViewColumnCollection Columns {
			get { return (BootstrapGridViewColumnCollection)base.Columns; }
		}
		#endregion
		#region Form layout
		/// <summary>
		/// Hidden from the property grid, IntelliSense and designer serialization. The object comes
		/// from CreateEditFormLayoutProperties and is cast to the Bootstrap type it builds.
		/// </summary>
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new BootstrapGridViewFormLayoutProperties EditFormLayoutProperties {
			get { return (BootstrapGridViewFormLayoutProperties)base.EditFormLayoutProperties; }
		}
		#endregion
		#region Templates
		/// <summary>
		/// Templates come from CreateTemplates. Browsable(false) keeps them out of the property
		/// grid, but they still persist as inner markup.
		/// </summary>
		[
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Templates"),
		Browsable(false)]
		public new BootstrapGridViewTemplates Templates {
			get { return (BootstrapGridViewTemplates)base.Templates; }
		}
		#endregion
		#region Misc
		/// <summary>
		/// Reads the base ToolbarsInternal store instead of a base Toolbars property. The store is
		/// filled through CreateToolbars, which returns the Bootstrap collection this cast expects.
		/// </summary>
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Misc"),
		Description("Get the collection of the Grid View control's toolbars."),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DefaultValue(null),
		MergableProperty(false),
		TypeConverter(typeof(UniversalCollectionTypeConverter))
		]
		public new BootstrapGridViewToolbarCollection Toolbars {
			get { return (BootstrapGridViewToolbarCollection)ToolbarsInternal; }
		}
		#endregion
		#region Client-side
		/// <summary>
		/// Narrows the client-side event object produced by CreateClientSideEvents.
		/// </summary>
		[
		PersistenceMode(PersistenceMode.InnerProperty),
		AutoFormatDisable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Client-Side"),
		Description("Gets an object that lists the client-side events specific to the BootstrapGridView."),
		Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		MergableProperty(false)
		]
		public new BootstrapGridViewClientSideEvents ClientSideEvents {
			get { return (BootstrapGridViewClientSideEvents)base.ClientSideEvents; }
		}
		#endregion

		#region Events
		#region Data
		/// <summary>
		/// Each event below hides the base event of the same name with a Bootstrap delegate type.
		/// Add and remove store handlers in the shared Events list under the base key, which is the
		/// key the matching Raise* override reads back and casts.
		/// </summary>
		[
		Category("Data"),
		Description("Occurs before a column is sorted or grouped.")
		]
		public new event BootstrapGridViewBeforeColumnGroupingSortingEventHandler BeforeColumnSortingGrouping {
			// The key comes from the base class, so handlers added here and the lookup in
			// RaiseBeforeColumnSortingGrouping refer to the same entry.
			add { Events.AddHandler(EventBeforeColumnSortingGrouping, value); }
			remove { Events.RemoveHandler(EventBeforeColumnSortingGrouping, value); }
		}
		[
		Category("Data"),
		Description("Enables you to provide custom filter items instead of default ones displayed within a filter dropdown.")
		]
		public new event BootstrapGridViewBeforeHeaderFilterFillItemsEventHandler BeforeHeaderFilterFillItems {
			add { Events.AddHandler(EventBeforeHeaderFilterFillItems, value); }
			remove { Events.RemoveHandler(EventBeforeHeaderFilterFillItems, value); }
		}
		/// <summary>
		/// Custom grouping uses the sort delegate and argument types, and RaiseCustomColumnGroup
		/// reads this key with that same delegate type.
		/// </summary>
		[
		Category("Data"),
		Description("Provides the capability to group data using custom rules.")
		]
		public new event BootstrapGridViewCustomColumnSortEventHandler CustomColumnGroup {
			add { Events.AddHandler(EventCustomColumnGroup, value); }
			remove { Events.RemoveHandler(EventCustomColumnGroup, value); }
		}
		[
		Category("Data"),
		Description("Enables you to sort data using custom rules.")
		]
		public new event BootstrapGridViewCustomColumnSortEventHandler CustomColumnSort {
			add { Events.AddHandler(EventCustomColumnSort, value); }
			remove { Events.RemoveHandler(EventCustomColumnSort, value); }
		}
		/// <summary>
		/// Stored under EventCustomUnboundColumnData. RaiseCustomUnboundColumnData reads it back
		/// with an as cast, so a delegate of another type under that key yields no call instead of
		/// an exception.
		/// </summary>
		[
		Category("Data"),
		Description("Enables data to be supplied to unbound columns.")
		]
		public new event BootstrapGridViewColumnDataEventHandler CustomUnboundColumnData {
			add { Events.AddHandler(EventCustomUnboundColumnData, value); }
			remove { Events.RemoveHandler(EventCustomUnboundColumnData, value); }
		}
		[
		Category("Data"),
		Description("Enables you to add custom filter items which filter data by the current column to ones displayed within a filter dropdown.")
		]
		public new event BootstrapGridViewHeaderFilterEventHandler HeaderFilterFillItems {
			add { Events.AddHandler(EventHeaderFilterFillItems, value); }
			remove { Events.RemoveHandler(EventHeaderFilterFillItems, value); }
		}
		#endregion
		#region Rendering
		/// <summary>
		/// Rendering events follow the same pattern: the handler is stored under a base key and
		/// invoked from the matching Raise* override with Bootstrap-typed arguments.
		/// </summary>
		[
		Category("Rendering"),
		Description("Enables the cell editors displayed within the edit cells to be initialized.")
		]
		public new event BootstrapGridViewEditorEventHandler CellEditorInitialize {
			add { Events.AddHandler(EventCellEditorInitialize, value); }
			remove { Events.RemoveHandler(EventCellEditorInitialize, value); }
		}
		[
		Category("Rendering"),
		Description("Enables individual command buttons to be initialized.")
		]
		public new event BootstrapGridViewCommandButtonEventHandler CommandButtonInitialize {
			add { Events.AddHandler(EventCommandButtonInitialize, value); }
			remove { Events.RemoveHandler(EventCommandButtonInitialize, value); }
		}
		[
		Category("Rendering"),
		Description("Enables you to initialize custom command buttons.")
		]
		public new event BootstrapGridViewCustomButtonEventHandler CustomButtonInitialize {
			add { Events.AddHandler(EventCustomButtonInitialize, value); }
			remove { Events.RemoveHandler(EventCustomButtonInitialize, value); }
		}
		/// <summary>
		/// CustomColumnDisplayText and CustomGroupDisplayText share one delegate type but use
		/// separate keys, so a handler attached to one is not called for the other.
		/// </summary>
		[
		Category("Rendering"),
		Description("Enables custom display text to be provided for any cell.")
		]
		public new event BootstrapGridViewColumnDisplayTextEventHandler CustomColumnDisplayText {
			add { Events.AddHandler(EventCustomColumnDisplayText, value); }
			remove { Events.RemoveHandler(EventCustomColumnDisplayText, value); }
		}
		[
		Category("Rendering"),
		Description("Enables you to provide custom content for group rows.")
		]
		public new event BootstrapGridViewColumnDisplayTextEventHandler CustomGroupDisplayText {
			add { Events.AddHandler(EventCustomGroupDisplayText, value); }
			remove { Events.RemoveHandler(EventCustomGroupDisplayText, value); }
		}
		/// <summary>
		/// Invoked from RaiseHtmlCommandCellPrepared, which returns at once when no handler is
		/// attached.
		/// </summary>
		[
		Category("Rendering"),
		Description("Enables the settings of individual command column cells to be changed.")
		]
		public new event BootstrapGridViewTableCommandCellEventHandler HtmlCommandCellPrepared {
			add { Events.AddHandler(EventHtmlCommandCellPrepared, value); }
			remove { Events.RemoveHandler(EventHtmlCommandCellPrepared, value); }
		}
		[
		Category("Rendering"),
		Description("Enables the settings of individual cells to be changed.")
		]
		public new event BootstrapGridViewTableDataCellEventHandler HtmlDataCellPrepared {
			add { Events.AddHandler(EventHtmlDataCellPrepared, value); }
			remove { Events.RemoveHandler(EventHtmlDataCellPrepared, value); }
		}
		[
		Category("Rendering"),
		Description("Enables the settings of individual footer cells to be changed.")
		]
		public new event BootstrapGridViewTableFooterCellEventHandler HtmlFooterCellPrepared {
			add { Events.AddHandler(EventHtmlFooterCellPrepared, value); }
			remove { Events.RemoveHandler(EventHtmlFooterCellPrepared, value); }
		}
		[
		Category("Rendering"),
		Description("Fires after a toolbar item has been clicked.")
		]
		public new event BootstrapGridViewToolbarItemClickEventHandler ToolbarItemClick {
			add { Events.AddHandler(EventToolbarItemClick, value); }
			remove { Events.RemoveHandler(EventToolbarItemClick, value); }
		}
		[
		Category("Rendering"),
		Description("Allows you to merge grid cells manually.")
		]
		public new event BootstrapGridViewCustomCellMergeEventHandler CustomCellMerge {
			add { Events.AddHandler(EventCustomCellMerge, value); }
			remove { Events.RemoveHandler(EventCustomCellMerge, value); }
		}
		#endregion
		/// <summary>
		/// Declared outside the Data and Rendering regions but kept in the Data category. The
		/// handler is read by RaiseProcessColumnAutoFilter.
		/// </summary>
		[
		Category("Data"),
		Description("Enables you to apply custom filter criteria when filter row is in the Auto mode.")
		]
		public new event BootstrapGridViewAutoFilterEventHandler ProcessColumnAutoFilter {
			add { Events.AddHandler(EventProcessColumnAutoFilter, value); }
			remove { Events.RemoveHandler(EventProcessColumnAutoFilter, value); }
		}
		/// <summary>
		/// Read by RaiseAutoFilterEditorCreate. Its argument cast is a direct cast, unlike the as
		/// casts used by several data events.
		/// </summary>
		[
		Category("Rendering"),
		Description("Enables you to assign editors to individual filter row cells.")
		]
		public new event BootstrapGridViewEditorCreateEventHandler AutoFilterCellEditorCreate {
			add { Events.AddHandler(EventAutoFilterCellEditorCreate, value); }
			remove { Events.RemoveHandler(EventAutoFilterCellEditorCreate, value); }
		}
		[
		Category("Rendering"),
		Description("Enables the cell editors displayed within the auto filter row cells to be initialized.")
		]
		public new event BootstrapGridViewEditorEventHandler AutoFilterCellEditorInitialize {
			add { Events.AddHandler(EventAutoFilterCellEditorInitialize, value); }
			remove { Events.RemoveHandler(EventAutoFilterCellEditorInitialize, value); }
		}
		#endregion

		/// <summary>
		/// Root of the rendered grid. It stays null until CreateControlHierarchy assigns it, and
		/// GetContainerRenderResult renders its children.
		/// </summary>
		protected ASPxInternalWebControl MainControl { get; private set; }
		/// <summary>
		/// Narrows the helper built by CreateRenderHelper. Script registration, adaptivity checks,
		/// hierarchy creation and the filter popup all query it.
		/// </summary>
		protected internal new BootstrapGridViewRenderHelper RenderHelper {
			get { return (BootstrapGridViewRenderHelper)base.RenderHelper; }
		}

		#region Backward compatibility props
		/// <summary>
		/// Inherited members kept for compatibility but hidden from designers, IntelliSense and
		/// serialization. Each one forwards to the base member without changing its value.
		/// </summary>
		[Browsable(false),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		EditorBrowsable(EditorBrowsableState.Never)]
		public new bool EnablePagingCallbackAnimation {
			get { return base.EnablePagingCallbackAnimation; }
			set { base.EnablePagingCallbackAnimation = value; }
		}
		/// <summary>
		/// Forwarding overrides exist only to attach hiding attributes. Reads and writes still
		/// reach the base control's storage.
		/// </summary>
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string Theme {
			get { return base.Theme; }
			set { base.Theme = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override System.Drawing.Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		/// <summary>
		/// Getter-only overrides return the base object itself, so callers can still change its
		/// sub-properties even though the member is hidden.
		/// </summary>
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override BackgroundImage BackgroundImage {
			get { return base.BackgroundImage; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override BorderWrapper Border {
			get { return base.Border; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Border BorderBottom {
			get { return base.BorderBottom; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Border BorderLeft {
			get { return base.BorderLeft; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Border BorderRight {
			get { return base.BorderRight; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override Border BorderTop {
			get { return base.BorderTop; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override System.Drawing.Color BorderColor {
			get { return base.BorderColor; }
			set { base.BorderColor = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override System.Web.UI.WebControls.BorderStyle BorderStyle {
			get { return base.BorderStyle; }
			set { base.BorderStyle = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override System.Web.UI.WebControls.Unit BorderWidth {
			get { return base.BorderWidth; }
			set { base.BorderWidth = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override System.Web.UI.WebControls.FontInfo Font {
			get { return base.Font; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override System.Drawing.Color ForeColor {
			get { return base.ForeColor; }
			set { base.ForeColor = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Localizable(false)
		]
		public override string CssClass {
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string Cursor {
			get { return base.Cursor; }
			set { base.Cursor = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new Paddings Paddings {
			get { return base.Paddings; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new GridViewImages Images {
			get { return base.Images; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new GridViewEditorImages ImagesEditors {
			get { return base.ImagesEditors; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new FilterControlImages ImagesFilterControl {
			get { return base.ImagesFilterControl; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new GridViewStyles Styles {
			get { return base.Styles; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new GridViewPagerStyles StylesPager {
			get { return base.StylesPager; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new MenuStyles StylesToolbar {
			get { return base.StylesToolbar; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new GridViewEditorStyles StylesEditors {
			get { return base.StylesEditors; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new GridViewPopupControlStyles StylesPopup {
			get { return base.StylesPopup; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new GridViewContextMenuStyles StylesContextMenu {
			get { return base.StylesContextMenu; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new FilterControlStyles StylesFilterControl {
			get { return base.StylesFilterControl; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new bool AccessibilityCompliant {
			get { return base.AccessibilityCompliant; }
			set { base.AccessibilityCompliant = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new DefaultBoolean RightToLeft {
			get { return base.RightToLeft; }
			set { base.RightToLeft = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override AutoBoolean EnablePagingGestures {
			get { return base.EnablePagingGestures; }
			set { base.EnablePagingGestures = value; }
		}
		/// <summary>
		/// Only the getter is overridden to hide the member. Its value still comes from the base
		/// grid.
		/// </summary>
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override int FixedColumnCount {
			get { return base.FixedColumnCount; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new bool IsFilterControlVisible {
			get { return base.IsFilterControlVisible; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new bool KeyboardSupport {
			get { return base.KeyboardSupport; }
			set { base.KeyboardSupport = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new ASPxGridViewContextMenuSettings SettingsContextMenu {
			get { return base.SettingsContextMenu; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new ASPxGridViewFilterControlSettings SettingsFilterControl {
			get { return base.SettingsFilterControl; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new ImagesBase ParentImages {
			get { return base.ParentImages; }
			set { base.ParentImages = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new StylesBase ParentStyles {
			get { return base.ParentStyles; }
			set { base.ParentStyles = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override string SummaryText {
			get { return base.SummaryText; }
			set { base.SummaryText = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new int ScrollToVisibleIndexOnClient {
			get { return base.ScrollToVisibleIndexOnClient; }
			set { base.ScrollToVisibleIndexOnClient = value; }
		}
		/// <summary>
		/// Unlike the Bootstrap events above, these hidden events pass handlers straight to the
		/// base event with the base delegate types, so the base class raises them unchanged.
		/// </summary>
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new event ASPxGridViewContextMenuItemClickEventHandler ContextMenuItemClick {
			add { base.ContextMenuItemClick += value; }
			remove { base.ContextMenuItemClick -= value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new event ASPxGridViewContextMenuItemVisibilityEventHandler ContextMenuItemVisibility {
			add { base.ContextMenuItemVisibility += value; }
			remove { base.ContextMenuItemVisibility -= value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new event ASPxGridViewFillContextMenuItemsEventHandler FillContextMenuItems {
			add { base.FillContextMenuItems += value; }
			remove { base.FillContextMenuItems -= value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new event ASPxGridViewAddSummaryItemViaContextMenuEventHandler AddSummaryItemViaContextMenu {
			add { base.AddSummaryItemViaContextMenu += value; }
			remove { base.AddSummaryItemViaContextMenu -= value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new event FilterControlColumnsCreatedEventHandler FilterControlColumnsCreated {
			add { base.FilterControlColumnsCreated += value; }
			remove { base.FilterControlColumnsCreated -= value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new event FilterControlCriteriaValueEditorCreateEventHandler FilterControlCriteriaValueEditorCreate {
			add { base.FilterControlCriteriaValueEditorCreate += value; }
			remove { base.FilterControlCriteriaValueEditorCreate -= value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new event FilterControlCriteriaValueEditorInitializeEventHandler FilterControlCriteriaValueEditorInitialize {
			add { base.FilterControlCriteriaValueEditorInitialize += value; }
			remove { base.FilterControlCriteriaValueEditorInitialize -= value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new event FilterControlCustomValueDisplayTextEventHandler FilterControlCustomValueDisplayText {
			add { base.FilterControlCustomValueDisplayText += value; }
			remove { base.FilterControlCustomValueDisplayText -= value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new event FilterControlOperationVisibilityEventHandler FilterControlOperationVisibility {
			add { base.FilterControlOperationVisibility += value; }
			remove { base.FilterControlOperationVisibility -= value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new event FilterControlParseValueEventHandler FilterControlParseValue {
			add { base.FilterControlParseValue += value; }
			remove { base.FilterControlParseValue -= value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public new event CustomFilterExpressionDisplayTextEventHandler CustomFilterExpressionDisplayText {
			add { base.CustomFilterExpressionDisplayText += value; }
			remove { base.CustomFilterExpressionDisplayText -= value; }
		}
		#endregion

		/// <summary>
		/// Reports this type so that license checks made by the base control refer to the Bootstrap
		/// grid rather than the base grid.
		/// </summary>
		protected override System.Type GetLicenseType() {
			return typeof(BootstrapGridView);
		}
		/// <summary>
		/// The factory overrides below supply Bootstrap-typed objects wherever the base grid
		/// creates a part. The narrowing getters above depend on them, since each getter casts to
		/// exactly the type its factory returns.
		/// </summary>
		protected override GridColumnCollection CreateColumnCollection() {
			return new BootstrapGridViewColumnCollection(this);
		}
		/// <summary>
		/// Uses the Bootstrap edit column factory for the given data type, so columns the grid
		/// builds for editing are Bootstrap columns.
		/// </summary>
		protected override IWebGridDataColumn CreateEditColumn(Type dataType) {
			return BootstrapGridViewEditDataColumn.CreateColumn(dataType);
		}
		protected override ClientSideEventsBase CreateClientSideEvents() {
			return new BootstrapGridViewClientSideEvents();
		}
		protected override GridToolbarCollection CreateToolbars() {
			return new BootstrapGridViewToolbarCollection(this);
		}
		protected override GridToolbarHelper CreateToolbarHelper() {
			return new BootstrapGridViewToolbarHelper(this);
		}
		protected override GridViewTemplates CreateTemplates() {
			return new BootstrapGridViewTemplates(this);
		}
		/// <summary>
		/// Passes this grid as owner, which the hiding Settings getter relies on when it casts the
		/// result.
		/// </summary>
		protected override ASPxGridSettings CreateGridSettings() {
			return new BootstrapGridViewSettings(this);
		}
		protected override ASPxGridViewAdaptivitySettings CreateAdaptivitySettings() {
			return new BootstrapGridViewAdaptivitySettings(this);
		}
		protected override ASPxGridBehaviorSettings CreateBehaviorSettings() {
			return new BootstrapGridViewBehaviorSettings(this);
		}
		protected override ASPxGridEditingSettings CreateSettingsEditing() {
			return new BootstrapGridViewEditingSettings(this);
		}
		protected override ASPxGridCookiesSettings CreateCookiesSettings() {
			return new BootstrapGridViewCookiesSettings(this);
		}
		protected override ASPxGridCommandButtonSettings CreateCommandButtonSettings() {
			return new BootstrapGridViewCommandButtonsSettings(this);
		}
		protected override GridFormLayoutProperties CreateEditFormLayoutProperties() {
			return new BootstrapGridViewFormLayoutProperties(this);
		}
		protected override ASPxGridPagerSettings CreateSettingsPager() {
			return new BootstrapGridViewPagerSettings(this);
		}
		protected override ASPxGridPopupControlSettings CreatePopupSettings() {
			return new BootstrapGridViewPopupControlSettings(this);
		}
		protected override ASPxGridTextSettings CreateSettingsText() {
			return new BootstrapGridViewTextSettings(this);
		}
		/// <summary>
		/// The Bootstrap edit form layout builds the row and item lists that make up the edit form
		/// for this grid.
		/// </summary>
		protected override List<List<GridViewEditFormLayoutItem>> CreateLayout() {
			return BootstrapGridViewEditFormLayout.CreateLayout(this);
		}
		protected override ASPxGridDataSecuritySettings CreateDataSecuritySettings() {
			return new BootstrapGridViewDataSecuritySettings(this);
		}
		/// <summary>
		/// Returns a type name as a string, so the designer type is resolved by name rather than by
		/// a compile-time reference.
		/// </summary>
		protected override string GetControlDesignerType() {
			return "DevExpress.Web.Bootstrap.Design.BootstrapGridViewCommonFormDesigner";
		}
		/// <summary>
		/// Unlike CreateEditFormLayoutProperties, both default layout factories build their objects
		/// without an owner.
		/// </summary>
		protected override GridViewFormLayoutProperties CreateDefaultLayoutProperties() {
			return new BootstrapGridViewFormLayoutProperties();
		}
		protected override GridViewFormLayoutProperties CreateDefaultAdaptiveLayoutProperties() {
			return new BootstrapGridViewFormLayoutProperties();
		}
		/// <summary>
		/// With column info the item refers to the column by its unique name instead of holding the
		/// column instance; without info it is bound to the column object itself.
		/// </summary>
		protected override GridViewColumnLayoutItem CreateDefaultLayoutItem(GridViewColumn column, GridUniqueColumnInfo info) {
			if(info != null) {
				return new BootstrapGridViewColumnLayoutItem() { ColumnName = info.GetUniqueColumnName(column) };
			}
			return new BootstrapGridViewColumnLayoutItem(column);
		}
		/// <summary>
		/// The command item spans colCount columns, so with a three-column layout it takes the
		/// whole row, and it uses the grid's default command alignment and the given width.
		/// </summary>
		protected override EditModeCommandLayoutItem CreateDefaultEditModeCommandLayoutItem(int colCount, Unit width) {
			return new BootstrapEditModeCommandLayoutItem() {
				ColumnSpan = colCount,
				HorizontalAlign = CommandLayoutItemDefaultHorizontalAlign,
				Width = width
			};
		}
		/// <summary>
		/// Reads the handler stored by the BeforeColumnSortingGrouping event. The as cast yields
		/// the argument object built by CreateBeforeColumnSortingGroupingEventArgs; arguments of
		/// any other type would reach the handler as null.
		/// </summary>
		protected internal override void RaiseBeforeColumnSortingGrouping(ASPxGridBeforeColumnGroupingSortingEventArgs e) {
			BootstrapGridViewBeforeColumnGroupingSortingEventHandler handler = (BootstrapGridViewBeforeColumnGroupingSortingEventHandler)Events[EventBeforeColumnSortingGrouping];
			if(handler != null)
				handler(this, e as BootstrapGridViewBeforeColumnGroupingSortingEventArgs);
		}
		/// <summary>
		/// Narrows the column to the Bootstrap data column with an as cast, so a column of another
		/// type is passed on as null rather than throwing.
		/// </summary>
		protected internal override ASPxGridBeforeColumnGroupingSortingEventArgs CreateBeforeColumnSortingGroupingEventArgs(IWebGridDataColumn column, DevExpress.Data.ColumnSortOrder sortOrder, int sortIndex, int groupIndex) {
			return new BootstrapGridViewBeforeColumnGroupingSortingEventArgs(column as BootstrapGridViewDataColumn, sortOrder, sortIndex, groupIndex);
		}
		protected internal override void RaiseBeforeHeaderFilterFillItems(ASPxGridBeforeHeaderFilterFillItemsEventArgs e) {
			BootstrapGridViewBeforeHeaderFilterFillItemsEventHandler handler = (BootstrapGridViewBeforeHeaderFilterFillItemsEventHandler)Events[EventBeforeHeaderFilterFillItems];
			if(handler != null)
				handler(this, e as BootstrapGridViewBeforeHeaderFilterFillItemsEventArgs);
		}
		protected internal override ASPxGridBeforeHeaderFilterFillItemsEventArgs CreateBeforeHeaderFilterFillItemsEventArgs(IWebGridDataColumnBase column) {
			return new BootstrapGridViewBeforeHeaderFilterFillItemsEventArgs(column as BootstrapGridViewDataColumn);
		}
		/// <summary>
		/// Sort and group raising differ only in the Events key they read, and both use arguments
		/// built by CreateCustomColumnSortEventArgs.
		/// </summary>
		protected internal override void RaiseCustomColumnSort(GridCustomColumnSortEventArgs e) {
			BootstrapGridViewCustomColumnSortEventHandler handler = (BootstrapGridViewCustomColumnSortEventHandler)Events[EventCustomColumnSort];
			if(handler != null)
				handler(this, e as BootstrapGridViewCustomColumnSortEventArgs);
		}
		protected internal override void RaiseCustomColumnGroup(GridCustomColumnSortEventArgs e) {
			BootstrapGridViewCustomColumnSortEventHandler handler = (BootstrapGridViewCustomColumnSortEventHandler)Events[EventCustomColumnGroup];
			if(handler != null)
				handler(this, e as BootstrapGridViewCustomColumnSortEventArgs);
		}
		protected internal override GridCustomColumnSortEventArgs CreateCustomColumnSortEventArgs(IWebGridDataColumn column, object value1, object value2, DevExpress.Data.ColumnSortOrder sortOrder) {
			return new BootstrapGridViewCustomColumnSortEventArgs(column as BootstrapGridViewDataColumn, value1, value2, sortOrder);
		}
		/// <summary>
		/// Reads the handler with an as cast, so a missing or differently typed entry under the key
		/// means no handler is called.
		/// </summary>
		protected override void RaiseCustomUnboundColumnData(ASPxGridColumnDataEventArgs e) {
			BootstrapGridViewColumnDataEventHandler handler = Events[EventCustomUnboundColumnData] as BootstrapGridViewColumnDataEventHandler;
			if(handler != null)
				handler(this, e as BootstrapGridViewColumnDataEventArgs);
		}
		/// <summary>
		/// Passes isGetAction through so a handler can tell whether the grid is reading an unbound
		/// value or storing one; listSourceRowIndex is the position in the data source, not the
		/// visible index.
		/// </summary>
		protected override ASPxGridColumnDataEventArgs CreateColumnDataEventArgs(IWebGridDataColumn column, int listSourceRowIndex, object value, bool isGetAction) {
			return new BootstrapGridViewColumnDataEventArgs(column as BootstrapGridViewDataColumn, listSourceRowIndex, value, isGetAction);
		}
		protected internal override void RaiseHeaderFilterFillItems(ASPxGridHeaderFilterEventArgs e) {
			BootstrapGridViewHeaderFilterEventHandler handler = (BootstrapGridViewHeaderFilterEventHandler)Events[EventHeaderFilterFillItems];
			if(handler != null)
				handler(this, e as BootstrapGridViewHeaderFilterEventArgs);
		}
		protected internal override ASPxGridHeaderFilterEventArgs CreateHeaderFilterFillItemsEventArgs(IWebGridDataColumnBase column, GridHeaderFilterValues values) {
			return new BootstrapGridViewHeaderFilterEventArgs(column as BootstrapGridViewDataColumn, values);
		}
		/// <summary>
		/// Raises CellEditorInitialize for edit cell editors. Filter row editors raise a separate
		/// event through RaiseAutoFilterEditorInitialize.
		/// </summary>
		protected internal override void RaiseEditorInitialize(ASPxGridEditorEventArgs e) {
			BootstrapGridViewEditorEventHandler handler = (BootstrapGridViewEditorEventHandler)Events[EventCellEditorInitialize];
			if(handler != null)
				handler(this, e as BootstrapGridViewEditorEventArgs);
		}
		/// <summary>
		/// Passes through the editor, key value and current value for the row at visibleIndex, and
		/// narrows the column with an as cast.
		/// </summary>
		protected internal override ASPxGridEditorEventArgs CreateCellEditorInitializeEventArgs(IWebGridDataColumn column, int visibleIndex, ASPxEditBase editor, object keyValue, object value) {
			return new BootstrapGridViewEditorEventArgs(column as BootstrapGridViewDataColumn, visibleIndex, editor, keyValue, value);
		}
		protected internal override void RaiseCommandButtonInitialize(ASPxGridCommandButtonEventArgs e) {
			BootstrapGridViewCommandButtonEventHandler handler = (BootstrapGridViewCommandButtonEventHandler)Events[EventCommandButtonInitialize];
			if(handler != null)
				handler(this, e as BootstrapGridViewCommandButtonEventArgs);
		}
		protected internal override void RaiseCustomButtonInitialize(ASPxGridCustomCommandButtonEventArgs e) {
			BootstrapGridViewCustomButtonEventHandler handler = (BootstrapGridViewCustomButtonEventHandler)Events[EventCustomButtonInitialize];
			if(handler != null)
				handler(this, e as BootstrapGridViewCustomButtonEventArgs);
		}
		/// <summary>
		/// Group and column display text use direct casts, so arguments not built by
		/// CreateColumnDisplayTextEventArgs throw InvalidCastException instead of reaching the
		/// handler as null.
		/// </summary>
		protected internal override void RaiseCustomGroupDisplayText(ASPxGridViewColumnDisplayTextEventArgs e) {
			BootstrapGridViewColumnDisplayTextEventHandler handler = (BootstrapGridViewColumnDisplayTextEventHandler)Events[EventCustomGroupDisplayText];
			if(handler != null)
				handler(this, (BootstrapGridViewColumnDisplayTextEventArgs)e);
		}
		protected internal override void RaiseCustomColumnDisplayText(ASPxGridColumnDisplayTextEventArgs e) {
			BootstrapGridViewColumnDisplayTextEventHandler handler = (BootstrapGridViewColumnDisplayTextEventHandler)Events[EventCustomColumnDisplayText];
			if(handler != null)
				handler(this, (BootstrapGridViewColumnDisplayTextEventArgs)e);
		}
		/// <summary>
		/// The Bootstrap argument constructor takes value before provider, the reverse of this
		/// method's parameter order. The column is cast directly, so a non-Bootstrap column throws.
		/// </summary>
		protected internal override ASPxGridColumnDisplayTextEventArgs CreateColumnDisplayTextEventArgs(IWebGridDataColumn column, int visibleIndex, IValueProvider provider, object value) {
			return new BootstrapGridViewColumnDisplayTextEventArgs((BootstrapGridViewDataColumn)column, visibleIndex, value, provider);
		}
		/// <summary>
		/// Returns before any key lookup when nothing is subscribed, so the row key is fetched only
		/// when a handler will see it.
		/// </summary>
		protected internal virtual void RaiseHtmlCommandCellPrepared(TableCell cell, int visibleIndex, GridViewCommandColumn column, GridViewTableCommandCellType cellType) {
			BootstrapGridViewTableCommandCellEventHandler handler = (BootstrapGridViewTableCommandCellEventHandler)Events[EventHtmlCommandCellPrepared];
			if(handler == null) return;
			// The key is read only for a non-negative visible index and a valid key field; for
			// example, a visibleIndex of -1 or a grid without a proper key field gives a null key.
			object keyValue = visibleIndex > -1 && DataProxy.HasCorrectKeyFieldName ?
				DataProxy.GetRowKeyValue(visibleIndex) : null;
			var ea = new BootstrapGridViewTableCommandCellEventArgs(cell, keyValue, visibleIndex, (BootstrapGridViewCommandColumn)column, cellType);
			handler(this, ea);
		}
		/// <summary>
		/// Same early return as the command cell version. The key is taken whenever the key field
		/// is valid, with no check on the visible index.
		/// </summary>
		protected internal virtual void RaiseHtmlDataCellPrepared(TableCell cell, int visibleIndex, GridViewDataColumn column) {
			BootstrapGridViewTableDataCellEventHandler handler = (BootstrapGridViewTableDataCellEventHandler)Events[EventHtmlDataCellPrepared];
			if(handler == null) return;
			BootstrapGridViewTableDataCellEventArgs e = new BootstrapGridViewTableDataCellEventArgs(cell,
				DataProxy.HasCorrectKeyFieldName ? DataProxy.GetRowKeyValue(visibleIndex) : null, this, visibleIndex, (BootstrapGridViewDataColumn)column);
			if(handler != null) handler(this, e);
		}
		/// <summary>
		/// Footer arguments receive the grid itself along with the column, visible index and cell,
		/// and no row key is computed.
		/// </summary>
		protected internal override void RaiseHtmlFooterCellPrepared(GridViewColumn column, int visibleIndex, TableCell cell) {
			var handler = (BootstrapGridViewTableFooterCellEventHandler)Events[EventHtmlFooterCellPrepared];
			if(handler == null)
				return;
			var e = new BootstrapGridViewTableFooterCellEventArgs(this, column, visibleIndex, cell);
			handler(this, e);
		}
		/// <summary>
		/// Uses the base row event types rather than Bootstrap ones, and no row key is passed, only
		/// the visible index and row type.
		/// </summary>
		protected internal virtual void RaiseHtmlRowCreated(TableRow row, int visibleIndex, GridViewRowType rowType) {
			ASPxGridViewTableRowEventHandler handler = (ASPxGridViewTableRowEventHandler)Events[EventHtmlRowCreated];
			if(handler == null) return;
			// Child controls of the row are created before the handler runs, so a handler that
			// searches the row finds its controls already built.
			RenderUtils.EnsureChildControlsRecursive(row, false);
			ASPxGridViewTableRowEventArgs e = new ASPxGridViewTableRowEventArgs(row, null, visibleIndex, rowType, this);
			handler(this, e);
		}
		/// <summary>
		/// Unlike RaiseHtmlRowCreated, it does not ensure child controls before calling the
		/// handler.
		/// </summary>
		protected internal virtual void RaiseHtmlRowPrepared(TableRow row, int visibleIndex, GridViewRowType rowType) {
			ASPxGridViewTableRowEventHandler handler = (ASPxGridViewTableRowEventHandler)Events[EventHtmlRowPrepared];
			if(handler == null) return;
			ASPxGridViewTableRowEventArgs e = new ASPxGridViewTableRowEventArgs(row, null, visibleIndex, rowType, this);
			handler(this, e);
		}
		/// <summary>
		/// Direct cast to the Bootstrap toolbar item base type, so items from a non-Bootstrap
		/// toolbar collection would throw here.
		/// </summary>
		protected override ASPxGridToolbarItemClickEventArgs CreateToolbarItemClickEventArgs(GridToolbarItem item) {
			return new BootstrapGridViewToolbarItemClickEventArgs((BootstrapGridViewToolbarItemBase)item);
		}
		protected override void RaiseToolbarItemClick(ASPxGridToolbarItemClickEventArgs e) {
			BootstrapGridViewToolbarItemClickEventHandler handler = (BootstrapGridViewToolbarItemClickEventHandler)Events[EventToolbarItemClick];
			if(handler == null) return;
			handler(this, (BootstrapGridViewToolbarItemClickEventArgs)e);
		}
		/// <summary>
		/// The column is passed through without narrowing, unlike most Create*EventArgs overrides
		/// in this class.
		/// </summary>
		protected override ASPxGridViewCustomCellMergeEventArgs CreateCustomCellMergeEventArgs(IWebGridDataColumn column, int prevVisibleIndex, int visibleIndex) {
			return new BootstrapGridViewCustomCellMergeEventArgs(column, prevVisibleIndex, visibleIndex);
		}
		/// <summary>
		/// Takes plain EventArgs and casts directly to the merge arguments built by
		/// CreateCustomCellMergeEventArgs.
		/// </summary>
		protected override void RaiseCustomCellMerge(EventArgs e) {
			BootstrapGridViewCustomCellMergeEventHandler handler = (BootstrapGridViewCustomCellMergeEventHandler)Events[EventCustomCellMerge];
			if(handler != null)
				handler(this, (BootstrapGridViewCustomCellMergeEventArgs)e);
		}
		/// <summary>
		/// The auto filter arguments are cast directly, so the base must supply the Bootstrap type
		/// or the call throws.
		/// </summary>
		protected internal override void RaiseProcessColumnAutoFilter(ASPxGridViewAutoFilterEventArgs e) {
			BootstrapGridViewAutoFilterEventHandler handler = (BootstrapGridViewAutoFilterEventHandler)Events[EventProcessColumnAutoFilter];
			if(handler != null)
				handler(this, (BootstrapGridViewAutoFilterEventArgs)e);
		}
		protected internal override void RaiseAutoFilterEditorCreate(ASPxGridViewEditorCreateEventArgs e) {
			BootstrapGridViewEditorCreateEventHandler handler = (BootstrapGridViewEditorCreateEventHandler)Events[EventAutoFilterCellEditorCreate];
			if(handler != null)
				handler(this, (BootstrapGridViewEditorCreateEventArgs)e);
		}
		protected internal override void RaiseAutoFilterEditorInitialize(ASPxGridViewEditorEventArgs e) {
			BootstrapGridViewEditorEventHandler handler = (BootstrapGridViewEditorEventHandler)Events[EventAutoFilterCellEditorInitialize];
			if(handler != null)
				handler(this, (BootstrapGridViewEditorEventArgs)e);
		}
		#region Render
		/// <summary>
		/// Replaces base style sheet registration: it registers the shared Bootstrap system CSS and
		/// the sprite CSS for conditional formatting icons, and does not call the base method.
		/// </summary>
		public override void RegisterStyleSheets() {
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
			// The format condition collection is passed so the helper can decide which icon sprite
			// CSS the current conditions need.
			GridConditionFormatingIconsHelper.RegisterSpriteCssFile(Page, (GridFormatConditionCollection)FormatConditions);
		}
		/// <summary>
		/// The state include script is only wanted when client scripts are enabled and batch
		/// editing is active; if either is off, it is skipped.
		/// </summary>
		protected override bool IsStateIncludeScriptEnabled() {
			return IsScriptEnabled() && RenderHelper.AllowBatchEditing;
		}
		/// <summary>
		/// Runs the base registration first, then the shared Bootstrap scripts, then the grid
		/// scripts, so the grid files are registered after their shared code.
		/// </summary>
		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapGridView), BSGridViewScriptResourceName);
			RegisterIncludeScript(typeof(BootstrapGridView), BSGridViewFilterHelperScriptResourceName);
			// The third argument is a condition, so each of these scripts is included only when
			// the render helper or adaptivity check reports that its feature is in use.
			RegisterIncludeScript(typeof(BootstrapGridView), BSGridViewBatchEditingScriptResourceName, RenderHelper.AllowBatchEditing);
			RegisterIncludeScript(typeof(BootstrapGridView), BSGridViewCellFocusScriptResourceName, RenderHelper.AllowFocusedCell);
			// IsAdaptivityEnabled returns false when a data row template exists, so such grids
			// never load the column adaptivity script.
			RegisterIncludeScript(typeof(BootstrapGridView), BSGridViewAdaptivityScriptResourceName, IsAdaptivityEnabled());
			RegisterIncludeScript(typeof(BootstrapGridView), BSGridViewCustDialogScriptResourceName, RenderHelper.RequireRenderCustomizationDialog);
			RegisterIncludeScript(typeof(BootstrapGridView), BSGridViewTableHelperScriptResourceName, RenderHelper.RequireRegisterTableHelperScript);
		}
		/// <summary>
		/// Reporting no client initialization leaves client object creation to the properties
		/// dictionary and the postponed init script.
		/// </summary>
		protected override bool HasClientInitialization() {
			return false;
		}
		/// <summary>
		/// Starts from the base properties and adds Bootstrap-only entries to the same dictionary.
		/// </summary>
		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			// Loading panel properties are added only for modes other than Disabled, so a disabled
			// panel contributes nothing to the client object.
			if(SettingsLoadingPanel.Mode != GridViewLoadingPanelMode.Disabled)
				BootstrapRenderUtils.CreateLoadingPanelProperties(properties, SettingsLoadingPanel, true);
			// The client CSS class map is always sent, which lets client scripts apply Bootstrap
			// class names without reading server styles.
			properties.Add("cssClasses", CssClasses.GetClientCssClasses());
		}
		/// <summary>
		/// Left empty, so no extra property-setting script is emitted after the client object is
		/// created.
		/// </summary>
		protected override void GetCreateClientObjectPropertiesScript(System.Text.StringBuilder stb, string localVarName, string clientName) {
		}
		/// <summary>
		/// Client object class created in the browser for this grid; GetPostponedStartupScript
		/// calls a static method on the same class.
		/// </summary>
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientGridView";
		}
		/// <summary>
		/// Builds a deferred init call carrying data the client needs after startup: the recover
		/// buttons for batch editing and the HTML of the editing error row.
		/// </summary>
		protected internal override string GetPostponedStartupScript() {
			Hashtable properties = new Hashtable();
			// Recover button info is included only when batch editing is allowed and deleted rows
			// are highlighted; otherwise the key is absent from the table.
			if(RenderHelper.AllowBatchEditing && SettingsEditing.BatchEditSettings.HighlightDeletedItems)
				properties["recoverButtonsInfo"] = BatchEditHelper.GetRecoverButtonsInfo();
			// The error row is rendered on the server and sent as an HTML string, so client code
			// can insert it without building markup itself.
			properties["errorItemHtml"] = RenderUtils.GetRenderResult(new BSGridViewTableEditingErrorRow(RenderHelper, true));
			// For a ClientID of "grid1" this produces
			// dx.BootstrapClientGridView.postponeInit('grid1', {...}); followed by a newline, with
			// the properties serialized to JSON.
			return string.Format(@"dx.BootstrapClientGridView.postponeInit('{0}', {1});{2}",
					ClientID, HtmlConvertor.ToJSON(properties), "\n");
		}
		/// <summary>
		/// The two answers agree: swipe gestures are reported as not enabled and as disabled,
		/// whatever EnablePagingGestures holds.
		/// </summary>
		protected internal override bool IsSwipeGesturesEnabled() {
			return false;
		}
		protected internal override bool IsSwipeGesturesDisabled() {
			return true;
		}
		/// <summary>
		/// A custom data row template switches adaptivity off before the base core check runs;
		/// otherwise the base result is used.
		/// </summary>
		protected internal override bool IsAdaptivityEnabled() {
			if(RenderHelper.HasRowTemplate(GridViewRowType.Data))
				return false;
			return IsAdaptivityEnabledCore();
		}
		/// <summary>
		/// Replaces base hierarchy creation, and the order matters: new row values for batch
		/// editing are set up and dummy editors are created before the main control is built from
		/// the render helper.
		/// </summary>
		protected override void CreateControlHierarchy() {
			// Prepares new-row values for batch editing before any controls are created.
			InitBatchEditNewRowValues();
			// Dummy editors go into the dummy naming container, apart from MainControl, so they
			// are in the control tree before the main markup is built.
			RenderHelper.CreateGridDummyEditors(DummyNamingContainer);
			// MainControl is assigned here and added to Controls, making it the single root that
			// GetContainerRenderResult renders.
			MainControl = new BSGridViewMainControl(RenderHelper);
			Controls.Add(MainControl);
			// Marks the hierarchy as created only after MainControl has been added.
			GridHierarchyCreated = true;
		}
		/// <summary>
		/// Left empty, so the base preparation step does not run for this grid.
		/// </summary>
		protected override void PrepareControlHierarchy() {
		}
		/// <summary>
		/// Pagers are Bootstrap pagers bound to this grid, and the caller's id is applied so each
		/// pager instance gets its own ID.
		/// </summary>
		protected internal override ASPxPagerBase CreatePagerControl(string id) {
			BSGridViewPager pager = new BSGridViewPager(this);
			pager.ID = id;
			return pager;
		}
		/// <summary>
		/// Renders the children of MainControl rather than the control's own wrapper, then appends
		/// the callback client object script and the postponed script HTML. It needs
		/// CreateControlHierarchy to have run, since MainControl is null before that.
		/// </summary>
		protected override string GetContainerRenderResult() {
			return RenderUtils.GetControlChildrenRenderResult(MainControl) +
				GetCallbackClientObjectScript() + GetPostponedScriptHtml();
		}
		#endregion Render

		/// <summary>
		/// Supplies the Bootstrap render helper that the narrowing RenderHelper property casts to.
		/// </summary>
		protected override GridRenderHelper CreateRenderHelper() {
			return new BootstrapGridViewRenderHelper(this);
		}
		/// <summary>
		/// Supplies the Bootstrap filter helper, so filter behavior for this grid comes from that
		/// type.
		/// </summary>
		protected override GridFilterHelper CreateFilterHelper() {
			return new BootstrapGridViewFilterHelper(this);
		}
		/// <summary>
		/// Styles are not emitted in the startup script; Bootstrap rendering relies on CSS classes
		/// and registered style sheets instead.
		/// </summary>
		protected override bool NeedRenderStylesInStartupScript() {
			return false;
		}
		/// <summary>
		/// Builds the header filter popup for a callback. It expects three arguments: an echoed
		/// value, a column key and a flag where "T" selects custom expression mode. It returns the
		/// first two arguments plus a two-element array of rendered HTML.
		/// </summary>
		protected override object FBFilterPopup(string[] args) {
			// Any other argument count, such as a two-element array, returns null before any
			// rendering.
			if(args.Length != 3)
				return null;
			// The key must resolve to a data column; a missing column or a non-data column both
			// give null through the as cast, which ends the request.
			IWebGridDataColumn column = ColumnHelper.FindColumnByKey(args[1]) as IWebGridDataColumn;
			if(column == null)
				return null;
			// The first two slots echo the request arguments back, so the client can match the
			// response to the popup it asked for.
			object[] result = new object[3];
			result[0] = args[0];
			result[1] = args[1];
			// Binds data without building the control hierarchy, so the filter containers below
			// can list values without full grid rendering.
			DataBindNoControls();
			// Only an exact "T" turns on custom expression mode; "t", "F" or any other value
			// leaves it off.
			bool customExpressionMode = args[2] == "T";
			string[] filterFrame = new string[2];
			// The header part is optional. When the render helper returns null, filterFrame[0]
			// stays null and only the body HTML is sent.
			ASPxWebControlBase headerContainer = RenderHelper.CreateHeaderFilterHeaderContainer(column, customExpressionMode);
			if(headerContainer != null) {
				// The container is added to Controls before its children are ensured and rendered,
				// placing it in the page's control tree under this grid while it renders.
				Controls.Add(headerContainer);
				((IWebControl)headerContainer).EnsureChildControls();
				filterFrame[0] = RenderUtils.GetRenderResult(headerContainer);
			}
			// The body container is always created and rendered into filterFrame[1], unlike the
			// optional header.
			ASPxWebControlBase container = RenderHelper.CreateHeaderFilterContainer(column, customExpressionMode);
			Controls.Add(container);
			((IWebControl)container).EnsureChildControls();
			filterFrame[1] = RenderUtils.GetRenderResult(container);
			// The reply has the shape [arg0, arg1, [headerHtml or null, bodyHtml]].
			result[2] = filterFrame;
			return result;
		}
		/// <summary>
		/// Supplies the Bootstrap batch edit helper. GetPostponedStartupScript reads recover button
		/// info from the batch edit helper.
		/// </summary>
		protected override GridBatchEditHelper CreateBatchEditHelper() {
			return new BootstrapGridBatchEditHelper(this);
		}
		/// <summary>
		/// Copies Bootstrap edit form settings onto a layout item, setting only the values that
		/// were given. For columns whose settings are not the Bootstrap type nothing is assigned,
		/// and the base method is not called.
		/// </summary>
		protected override void AssignColumnEditFormSettingsToLayoutItem(ColumnLayoutItem layoutItem, GridViewEditFormLayoutItem item, int colCount) {
			// The as cast leaves bsSettings null for other settings types, and that skips the
			// whole block.
			var bsSettings = item.Column.EditFormSettings as BootstrapGridColumnEditFormSettings;
			if(bsSettings != null) {
				// Default leaves the layout item's own caption visibility in place; only True or
				// False overrides it.
				if(bsSettings.ShowCaption != DefaultBoolean.Default)
					layoutItem.ShowCaption = bsSettings.ShowCaption;
				if(!string.IsNullOrEmpty(bsSettings.Caption))
					layoutItem.Caption = bsSettings.Caption;
				// A positive span is capped at the layout column count: with colCount 2, a
				// ColumnSpan of 3 becomes 2. Zero or a negative value falls back to the span from
				// the generated layout item.
				if(bsSettings.ColumnSpan > 0)
					layoutItem.ColumnSpan = Math.Min(colCount, bsSettings.ColumnSpan);
				else
					layoutItem.ColumnSpan = item.ColSpan;
				// RowSpan is copied only when positive, so 0 keeps whatever the layout item
				// already has.
				if(bsSettings.RowSpan > 0)
					layoutItem.RowSpan = bsSettings.RowSpan;
			}
		}

		/// <summary>
		/// Adds the four CSS class collections and the Bootstrap settings to the base state-managed
		/// objects. Reading the getters here creates any collection not yet accessed, so all of
		/// them take part in view state.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
				CssClasses, CssClassesPager, CssClassesEditor, CssClassesFormLayout, SettingsBootstrap);
		}

		#region IBootstrapGridCssClassesOwner
		/// <summary>
		/// Explicit interface members return the same lazily created instances as the public
		/// properties, typed as their base CSS class types.
		/// </summary>
		BootstrapGridCssClasses IBootstrapGridCssClassesOwner.CssClasses { get { return CssClasses; } }
		BootstrapGridEditorCssClasses IBootstrapGridCssClassesOwner.CssClassesEditor { get { return CssClassesEditor; } }
		BootstrapGridPagerCssClasses IBootstrapGridCssClassesOwner.CssClassesPager { get { return CssClassesPager; } }
		BootstrapFormLayoutCssClasses IBootstrapGridCssClassesOwner.CssClassesFormLayout { get { return CssClassesFormLayout; } }
		#endregion
	}
}

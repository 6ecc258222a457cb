/*
 * Abstract ASP.NET data control that feeds a client-side DevExtreme widget, styled with Bootstrap,
 * from server-side settings and data. Settings live in the control's property store, and a lazily
 * built JsonPropertiesCollector serializes them. CollectCustomProperties adds the right-to-left
 * flag and a nested tooltip collector to that collector. When the client object is created, the
 * collector is sent as "initOptions". Data is bound on demand and sent as Base64 JSON, or else a
 * resolved Base64 URL is sent. Script registration loads jQuery, Globalize, the DevExtreme and
 * Bootstrap scripts, and a culture block for the current thread's culture, while many inherited
 * appearance members are hidden from designers and serialization.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Security.Permissions;
using System.Text;
using System.Threading;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

using DevExpress.Utils;
using DevExpress.Data.Access;
using DevExpress.Web.Internal;
using DevExpress.Web.Resources;
using DevExpress.Web.WebClientUIControl.Internal;
using DevExpress.Web.Bootstrap.Internal;


namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// A base class for DevExtreme widgets that use Bootstrap for styling.
	/// </summary>
	public abstract class BootstrapWebClientUIWidget : ASPxDataWebControl, ISimpleRenderControl, IJsonWrapObject {
		/// <summary>
		/// Embedded script resource, registered in RegisterIncludeScripts after the jQuery,
		/// Globalize, DevExtreme and Bootstrap base scripts.
		/// </summary>
		protected internal const string BSUIWidgetsScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.DevExtreme.UIWidgets.js";
		internal const string DefaultAccessibleDescription = "";

		/// <summary>
		/// Created on first use by SettingsToolTipInternal and also handed to view-state tracking
		/// in GetStateManagedObjects.
		/// </summary>
		BootstrapUIWidgetTooltipSettings tooltipSettings;
		/// <summary>
		/// Built once on first JsonCollector access and reused, so per-request options such as
		/// EncodeHtml must be reassigned before each serialization.
		/// </summary>
		JsonPropertiesCollector collector;
		/// <summary>
		/// Created on first access through DataHelper; it holds the JSON produced by data binding.
		/// </summary>
		BootstrapWidgetDataHelper dataHelper;

		/// <summary>
		/// Filled by the abstract GetCssClasses the first time CssClasses is read.
		/// </summary>
		BootstrapUIWidgetCssClasses styleClasses;


		/// <summary>
		/// For internal use only.
		/// </summary>
		[Description("For internal use only.")]
		public event EventHandler<DesignModeControlEventArgs> CreateDesignModeControl;


		/// <summary>
		/// Gets or sets the description of the widget intended for accessibility client applications.
		/// </summary>
		[
		LocalizableAttribute(true),
		Description("Gets or sets the description of the widget intended for accessibility client applications."),
		Category("Accessibility"),
		DefaultValue(""),
		AutoFormatDisable
		]
		public virtual string AccessibleDescription {
			// When the stored value is null or empty, GetCreateClientObjectProperties sends no
			// accessibleDescription entry at all.
			get { return GetStringProperty("AccessibleDescription", DefaultAccessibleDescription); }
			set { SetStringProperty("AccessibleDescription", DefaultAccessibleDescription, value); }
		}
		/// <summary>
		/// Provides access to CSS classes applied to visual elements a client widget.
		/// </summary>
		[
		Description("Provides access to CSS classes applied to visual elements a client widget."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance"),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public BootstrapUIWidgetCssClasses CssClasses {
			// Lazy creation lets each subclass decide the concrete class collection through
			// GetCssClasses.
			get {
				if(styleClasses == null)
					styleClasses = GetCssClasses();
				return styleClasses;
			}
		}
		/// <summary>
		/// Gets or sets a value that specifies whether the widget's element content is rendered as a pure HTML, or HTML markers are stripped out.
		/// </summary>
		[
		Category("Behavior"),
		AutoFormatDisable,
		DefaultValue(false),
		Description("Gets or sets a value that specifies whether the widget's element content is rendered as a pure HTML, or HTML markers are stripped out.")
		]
		public override bool EncodeHtml {
			// The override only forwards to the base; its value is copied into the JSON collector
			// in GetCreateClientObjectProperties.
			get { return base.EncodeHtml; }
			set { base.EncodeHtml = value; }
		}
		/// <summary>
		/// Gets or sets a value that indicates whether the widget is enabled, allowing it to respond to end-user interactions.
		/// </summary>
		[
		AutoFormatDisable,
		JsonBasicProperty,
		Category("Behavior"),
		DefaultValue(true),
		Description("Gets or sets a value that indicates whether the widget is enabled, allowing it to respond to end-user interactions.")
		]
		public override bool Enabled {
			get { return base.Enabled; }
			set { base.Enabled = value; }
		}
#pragma warning disable CS0114        
		/// <summary>
		/// Changing DataSourceID or DataSource calls LayoutChanged after storing the value;
		/// HasDataSource checks both of them.
		/// </summary>
		[
		Category("Data"),
		EditorBrowsable(EditorBrowsableState.Always),
		AutoFormatDisable,
		Description("Gets or sets the ID of the control from which the data-bound widget retrieves its list of data items.")
		]
		public override string DataSourceID {
			get { return base.DataSourceID; }
			set {
				// The base value must be stored before LayoutChanged runs so the layout change
				// sees the new source.
				base.DataSourceID = value;
				LayoutChanged();
			}
		}
		[
		Category("Data"),
		EditorBrowsable(EditorBrowsableState.Always),
		AutoFormatDisable,
		Description("Gets or sets the object from which a data-bound widget retrieves its list of data items.")
		]
		public override object DataSource {
			get { return base.DataSource; }
			set {
				base.DataSource = value;
				LayoutChanged();
			}
		}
		/// <summary>
		/// Specifies the URL of the JSON data source.
		/// </summary>
		[
		Localizable(false),
		Category("Data"),
		Bindable(true),
		UrlProperty,
		AutoFormatUrlProperty,
		AutoFormatEnable,
		Editor("System.Web.UI.Design.UrlEditor,System.Design", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		DefaultValue(""),
		Description("Specifies the URL of the JSON data source.")
		]
		public string DataSourceUrl {
			// Used only when binding yields no JSON data; it is then resolved and sent
			// Base64-encoded as "url".
			get { return GetStringProperty("DataSourceUrl", ""); }
			set {
				SetStringProperty("DataSourceUrl", "", value);
				LayoutChanged();
			}
		}
		/// <summary>
		/// Notifies the widget that it is embedded into an HTML page that uses a <base> tag to modify the path.
		/// </summary>
		[
		DefaultValue(false),
		Category("Misc"),
		JsonBasicProperty,
		AutoFormatDisable,
		Description("Notifies the widget that it is embedded into an HTML page that uses a tag to modify the path.")
		]
		public virtual bool PathModified {
			// Stored in the property store with false as the default.
			get { return GetBoolProperty("PathModified", false); }
			set { SetBoolProperty("PathModified", false, value); }
		}

		/// <summary>
		/// Gets or sets a value specifying whether or not the current control supports right-to-left representation.
		/// </summary>
		[
		Category("Layout"),
		AutoFormatDisable,
		DefaultValue(DefaultBoolean.Default),
		Description("Gets or sets a value specifying whether or not the current control supports right-to-left representation.")
		]
		public DefaultBoolean RightToLeft {
			// Forwards to RightToLeftInternal; the client flag rtlEnabled comes from
			// IsRightToLeft, not from this raw value.
			get { return RightToLeftInternal; }
			set { RightToLeftInternal = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual JsonPropertiesCollector JsonCollector {
			// The collector receives CollectCustomProperties as a callback, so subclass overrides
			// of that method add their own entries.
			get {
				if (collector == null)
					collector = new JsonPropertiesCollector(this, CollectCustomProperties);
				return collector;
			}
		}

		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Client-Side"),
		Description("Gets an object that lists the client-side events specific to a client UI Widget."),
		MergableProperty(false),
		AutoFormatDisable
		]
		public BootstrapUIWidgetClientSideEventsBase ClientSideEvents {
			// Casts the base event object; a subclass must make ClientSideEventsInternal produce a
			// BootstrapUIWidgetClientSideEventsBase, or this getter throws InvalidCastException.
			get { return (BootstrapUIWidgetClientSideEventsBase)ClientSideEventsInternal; }
		}
		/// <summary>
		/// This override and those that follow it only forward to the base while hiding the member
		/// from the property grid, IntelliSense and markup serialization.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Theme {
			get { return base.Theme; }
			set { base.Theme = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssFilePath {
			get { return base.CssFilePath; }
			set { base.CssFilePath = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string CssPostfix {
			get { return base.CssPostfix; }
			set { base.CssPostfix = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override System.Drawing.Color BackColor {
			get { return base.BackColor; }
			set { base.BackColor = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BackgroundImage BackgroundImage {
			get { return base.BackgroundImage; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override BorderWrapper Border {
			get { return base.Border; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderBottom {
			get { return base.BorderBottom; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderLeft {
			get { return base.BorderLeft; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderRight {
			get { return base.BorderRight; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Border BorderTop {
			get { return base.BorderTop; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override System.Drawing.Color BorderColor {
			get { return base.BorderColor; }
			set { base.BorderColor = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override System.Web.UI.WebControls.BorderStyle BorderStyle {
			get { return base.BorderStyle; }
			set { base.BorderStyle = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Unit BorderWidth {
			get { return base.BorderWidth; }
			set { base.BorderWidth = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override System.Web.UI.WebControls.FontInfo Font {
			get { return base.Font; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override System.Drawing.Color ForeColor {
			get { return base.ForeColor; }
			set { base.ForeColor = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Localizable(false)]
		public override string CssClass {
			get { return base.CssClass; }
			set { base.CssClass = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Cursor {
			get { return base.Cursor; }
			set { base.Cursor = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override DisabledStyle DisabledStyle {
			get { return base.DisabledStyle; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public LoadingPanelStyle LoadingPanelStyle {
			get { return base.LoadingPanelStyle; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public ImageProperties LoadingPanelImage {
			get { return base.LoadingPanelImage; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool Native {
			get { return base.Native; }
			set { base.Native = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string ToolTip {
			get { return base.ToolTip; }
			set { base.ToolTip = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public ImagesBase ParentImages {
			get { return base.ParentImages; }
			set { base.ParentImages = value; }
		}
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public StylesBase ParentStyles {
			get { return base.ParentStyles; }
			set { base.ParentStyles = value; }
		}

#pragma warning restore CS0114

		/// <summary>
		/// Virtual, so subclasses can expose their own tooltip settings type through
		/// CreateTooltipSettings.
		/// </summary>
		protected internal virtual BootstrapUIWidgetTooltipSettings SettingsToolTipInternal {
			get {
				if (tooltipSettings == null)
					tooltipSettings = CreateTooltipSettings();
				return tooltipSettings;
			}
		}
		/// <summary>
		/// Factory called once, from the first SettingsToolTipInternal access; override it to
		/// return derived settings.
		/// </summary>
		protected virtual BootstrapUIWidgetTooltipSettings CreateTooltipSettings() {
			return new BootstrapUIWidgetTooltipSettings(this);
		}
		protected internal BootstrapWidgetDataHelper DataHelper {
			get {
				if (dataHelper == null)
					dataHelper = new BootstrapWidgetDataHelper(this);
				return dataHelper;
			}
		}
		/// <summary>
		/// dataHelperName is ignored; all bound data goes to the single DataHelper, which produces
		/// DataHelper.JsonData.
		/// </summary>
		protected internal override void PerformDataBinding(string dataHelperName, IEnumerable data) {
			DataHelper.PerformDataBinding(data);
		}
		protected internal bool HasDataSource {
			// True for a DataSourceID binding or a directly assigned DataSource object;
			// DataSourceUrl alone does not count.
			get { return IsBoundUsingDataSourceID() || DataSource != null; }
		}
		public virtual void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			// The value is given as a delegate, so IsRightToLeft is called by the collector rather
			// than captured when this list is built.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("rtlEnabled", () => IsRightToLeft(), false));
			// The tooltip settings contribute their own collector, nesting their options under
			// "tooltip".
			jsonPropertiesInfo.Add(new JsonPropertyInfo("tooltip", SettingsToolTipInternal.JsonCollector));
		}
		public override void RegisterStyleSheets() {
			// Registers the Bootstrap system CSS instead of any theme stylesheet.
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();

			// Runs only in the designer and only with a subscriber; a control supplied by the
			// handler is added after the base hierarchy.
			if (DesignMode && CreateDesignModeControl != null) {
				DesignModeControlEventArgs e = new DesignModeControlEventArgs();
				CreateDesignModeControl(this, e);
				if (e.DesignModeControl != null)
					Controls.Add(e.DesignModeControl);
			}

		}
		/// <summary>
		/// No server-side loading panel is rendered for these widgets.
		/// </summary>
		protected override bool HasLoadingPanel() {
			return false;
		}
		/// <summary>
		/// Left empty so the base preparation step does nothing here.
		/// </summary>
		protected override void PrepareControlHierarchy() { }
		protected override bool HasClientInitialization() {
			return true;
		}
		protected override bool HasFunctionalityScripts() {
			return true;
		}

		/// <summary>
		/// For example, no DataSource or DataSourceID and a DataSourceUrl of "data.json" still
		/// returns true; with none of the three set it returns false.
		/// </summary>
		protected internal virtual bool AreNecessaryPropertiesSet() {
			return HasDataSource || !String.IsNullOrEmpty(DataSourceUrl);
		}

		/// <summary>
		/// Each widget supplies its own CSS class collection; it is called once and cached in
		/// styleClasses.
		/// </summary>
		protected abstract BootstrapUIWidgetCssClasses GetCssClasses();

		protected override void GetCreateClientObjectProperties(IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);

			// Set before the collector is added because the cached collector outlives a single
			// request.
			JsonCollector.EncodeHtml = EncodeHtml;
			// The collector object itself is added; its content is produced when the properties
			// are serialized.
			properties.Add("initOptions", JsonCollector);

			if(!string.IsNullOrEmpty(AccessibleDescription))
				properties.Add("accessibleDescription", AccessibleDescription);
		}

		protected override void GetCreateClientObjectData(IDictionary properties) {
			base.GetCreateClientObjectData(properties);
			// Binding is forced when the control is not yet Bound, or when it is bound but the
			// helper's JSScript is still empty, so data exists before it is read below.
			if(HasDataSource) {
				if(!Bound || string.IsNullOrEmpty(DataHelper.JsonData.JSScript))
					DataBind();
			}
			// JSON data takes precedence: when both data and a DataSourceUrl exist, only
			// "storeData" is sent.
			bool jsonData = !string.IsNullOrEmpty(DataHelper.JsonData.JSScript);
			if(jsonData) {
				// UTF-8 bytes are Base64-encoded, so the data "[1]" is sent as "WzFd".
				byte[] jsonArray = Encoding.UTF8.GetBytes(DataHelper.JsonData.JSScript);
				properties.Add("storeData", Convert.ToBase64String(jsonArray));
			} else if(!string.IsNullOrEmpty(DataSourceUrl)) {
				// The URL goes through UrlResolver before encoding, so the client gets the
				// resolved form rather than the raw property value.
				byte[] urlArray = Encoding.UTF8.GetBytes(ResolveDataSourceUrl(DataSourceUrl));
				properties.Add("url", Convert.ToBase64String(urlArray));
			}
		}
		protected string ResolveDataSourceUrl(string url) {
			return UrlResolver.ResolveUrl(url);
		}


		/// <summary>
		/// Order matters: jQuery and Globalize come before the DevExtreme and Bootstrap base
		/// scripts, and the widget script comes last.
		/// </summary>
		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();

			RegisterJQueryScript(Page);
			RegistrationUtils.RegisterGlobalizeScript(Page);
			RegistrationUtils.RegisterDevExtremeBaseScript(Page, GetType());
			BootstrapRenderUtils.RegisterBaseScripts(Page);
			RegisterIncludeScript(typeof(BootstrapWebClientUIWidget), BSUIWidgetsScriptResourceName);

			StringBuilder cldrBuilder = new StringBuilder();
			// The culture is read from the current thread at registration time, so a per-request
			// culture change must happen earlier.
			Thread th = Thread.CurrentThread;
			CultureInfo ci = th.CurrentCulture;
			// Supplemental CLDR data loads first, then the culture data, then both Globalize and
			// DevExtreme localization switch to that culture; for "de-DE" this passes "de-DE" and
			// "de" to GetCldrDataJson.
			cldrBuilder.AppendFormat("Globalize.load({0});\n", CldrDataUtils.GetSupplementalJson());
			cldrBuilder.AppendFormat("Globalize.load({0});\n", CldrDataUtils.GetCldrDataJson(ci.Name, ci.TwoLetterISOLanguageName));
			cldrBuilder.AppendFormat("Globalize.locale('{0}');\n", ci.Name);
			cldrBuilder.AppendFormat("DevExpress.localization.locale('{0}');\n", ci.Name);

			// The block is registered under the key "cldr".
			RegisterScriptBlock("cldr", cldrBuilder.ToString());
		}

		/// <summary>
		/// Reading SettingsToolTipInternal and CssClasses here creates them if needed, so their
		/// state is always tracked alongside the base objects.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(
				base.GetStateManagedObjects(),
				SettingsToolTipInternal,
				CssClasses
			);
		}

		/// <summary>
		/// Default palette is empty; subclasses override it to provide their own colors.
		/// </summary>
		protected virtual Color[] GetDefaultCustomPalette()
		{
			return new Color[0];
		}

		[
		EditorBrowsable(EditorBrowsableState.Never),
		DXHelpExclude(true),
		Browsable(false)
		]
		public static JsonPropertyInfo CreateJsonPropertyInfoForColor(string propertyName, Color color, string defaultColorString) {
			// The color is converted to hex inside the delegate, while the default string is
			// normalized at once, so both come out in the same ToHexColor form.
			return new JsonPropertyInfo(propertyName, () => ColorUtils.ToHexColor(color), NormalizeColorString(defaultColorString));
		}
		static string NormalizeColorString(string colorString) {
			// Parses the string and formats it again, so differently written forms of one color
			// come out as the same hex text.
			Color color = ColorUtils.ParseColor(colorString);
			return ColorUtils.ToHexColor(color);
		}

		/// <summary>
		/// Depth-first search over child controls; descent stops at each widget found, so a widget
		/// nested inside another widget is not collected.
		/// </summary>
		protected void FindWidgetsRecursive(Control control, ref List<BootstrapWebClientUIWidget> foundWidgets) {
			foreach (Control childControl in control.Controls) {
				if (childControl is BootstrapWebClientUIWidget) {
					foundWidgets.Add((BootstrapWebClientUIWidget)childControl);
					continue;
				}
				FindWidgetsRecursive(childControl, ref foundWidgets);
			}
		}
	}
}

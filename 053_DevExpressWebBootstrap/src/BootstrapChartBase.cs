/*
 * Base for chart server controls: it keeps chart options in the control's state and turns them
 * into the JSON options that the client chart script reads. Derived classes supply the series
 * collection and the common-series settings through two factory methods. The other settings
 * objects are created lazily on first read. CollectCustomProperties extends the list built by the
 * base class with the label and point customization callbacks, and adds series, label and legend
 * CSS classes into the "cssClasses" group the base class already created. A chart child control is
 * added only outside design mode.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
	#region BootstrapChartBase
	public abstract class BootstrapChartBase : BootstrapWebClientUIWidgetEx, IClientCustomModifier {
		/// <summary>
		/// Name of the embedded chart script resource; RegisterIncludeScripts registers it after
		/// the base class's scripts.
		/// </summary>
		protected internal const string BSChartsScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.DevExtreme.Charts.js";
		/// <summary>
		/// Empty default callback; GetDefaultCustomizeLabelScript wraps it as the JSON default for
		/// customizeLabel.
		/// </summary>
		internal const string DefaultCustomizeLabel = "";
		internal const string DefaultCustomizePoint = "";
		internal const ChartElementSelectionMode DefaultSelectionMode = ChartElementSelectionMode.Single;
		BootstrapChartAnimationSettings animationSettings;
		BootstrapChartLegendSettings legendSettings;
		BootstrapChartSeriesCollectionBase series;
		BootstrapChartCommonSeriesBase commonSeriesSettings;
		BootstrapChartAdaptivitySettings settingsAdaptivity;
		/// <summary>
		/// Called on the first read of SeriesCollection; the instance is cached in the series field
		/// and reused afterwards.
		/// </summary>
		protected abstract BootstrapChartSeriesCollectionBase CreateSeriesCollection();
		/// <summary>
		/// Called on the first read of SettingsCommonSeries; the result is cached in
		/// commonSeriesSettings.
		/// </summary>
		protected abstract BootstrapChartCommonSeriesBase CreateSettingsCommonSeries();
		[Category("Appearance"), DefaultValue(DefaultCustomizeLabel),
		Description("Customizes the appearance of an individual point label on the client side."),
		Localizable(false), NotifyParentProperty(true),
		Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		AutoFormatDisable]
		public string OnClientCustomizeLabel {
			// The stored text is emitted under customizeLabel wrapped in a JSONScriptValue rather
			// than as a plain string value.
			get { return GetStringProperty("OnClientCustomizeLabel", DefaultCustomizeLabel); }
			set { SetStringProperty("OnClientCustomizeLabel", DefaultCustomizeLabel, value); }
		}
		[Category("Appearance"), DefaultValue(DefaultCustomizePoint),
		Description("Specifies a client-side callback function that customizes the appearance of an individual series point on the client side."),
		Localizable(false), NotifyParentProperty(true),
		Editor("DevExpress.Web.Bootstrap.Design.ClientSideCustomizationEventEditor, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", "System.Drawing.Design.UITypeEditor,System.Drawing"),
		AutoFormatDisable]
		public string OnClientCustomizePoint {
			get { return GetStringProperty("OnClientCustomizePoint", DefaultCustomizePoint); }
			set { SetStringProperty("OnClientCustomizePoint", DefaultCustomizePoint, value); }
		}
		[JsonBasicProperty,
		Category("Behavior"), DefaultValue(DefaultSelectionMode),
		Description("Specifies whether a single point or multiple points can be selected in the chart."),
		Localizable(false), AutoFormatDisable]
		public ChartElementSelectionMode PointSelectionMode {
			get { return (ChartElementSelectionMode)GetEnumProperty("PointSelectionMode", DefaultSelectionMode); }
			set { SetEnumProperty("PointSelectionMode", DefaultSelectionMode, value); }
		}
		[ 
		Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Provides access to settings applied to all series displayed by the chart."),
		JsonBasicProperty("commonSeriesSettings"), AutoFormatEnable]
		public BootstrapChartCommonSeriesBase SettingsCommonSeries {
			// Lazy creation means every caller, including GetStateManagedObjects and
			// AreNecessaryPropertiesSet, shares one instance per control.
			get {
				if(commonSeriesSettings == null)
					commonSeriesSettings = CreateSettingsCommonSeries();
				return commonSeriesSettings;
			}
		}
		[
		Category("Settings"), Description("Provides access to a chart control's animation settings."),
		JsonBasicProperty("animation"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable
]		public virtual BootstrapChartAnimationSettings SettingsAnimation {
			get {
				if(animationSettings == null)
					animationSettings = new BootstrapChartAnimationSettings(this);
				return animationSettings;
			}
		}
		[
		Category("Settings"), Description("Provides access to a chart control's legend settings."),
		JsonBasicProperty("legend"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable
]		public virtual BootstrapChartLegendSettings SettingsLegend {
			get {
				if(legendSettings == null)
					legendSettings = new BootstrapChartLegendSettings(this);
				return legendSettings;
			}
		}
		[ 
		Category("Settings"), Description("Provides access to a chart control's tooltip settings."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable
]		public virtual BootstrapChartTooltipSettings SettingsToolTip {
			// The cast holds because CreateTooltipSettings below creates a
			// BootstrapChartTooltipSettings for the base tooltip property.
			get { return (BootstrapChartTooltipSettings)SettingsToolTipInternal; }
		}
		[
		Category("Misc"), Description("Provides access to options for Chart widget series."),
		JsonBasicProperty("series"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable,
		MergableProperty(false)
]		public BootstrapChartSeriesCollectionBase SeriesCollection {
			get {
				if(series == null)
					series = CreateSeriesCollection();
				return series;
			}
		}
		[
		AutoFormatDisable, Category("Client-Side"), DefaultValue(""), Localizable(false),
		Description("Gets or sets a chart control's client programmatic identifier."),
		]		public string ClientInstanceName {
			// Stored by the base class's internal client instance name, so both names read and
			// write the same value.
			get { return ClientInstanceNameInternal; }
			set { ClientInstanceNameInternal = value; }
		}
		/// <summary>
		/// The cast holds because CreateClientSideEvents below creates a
		/// BootstrapChartClientSideEventsBase.
		/// </summary>
		[
		Category("Client-Side"), PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), MergableProperty(false), AutoFormatDisable,
		Description("Gets an object that lists the client-side events specific to BootstrapChartBase descendants.")
		]		public BootstrapChartClientSideEventsBase ClientSideEvents { get { return (BootstrapChartClientSideEventsBase)ClientSideEventsInternal; } }
		[
		Category("Settings"), Description("Provide access to settings related to the chart control's adaptive behavior."),
		JsonBasicProperty("adaptiveLayout"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		PersistenceMode(PersistenceMode.InnerProperty), AutoFormatEnable
]		public BootstrapChartAdaptivitySettings SettingsAdaptivity {
			get {
				if(settingsAdaptivity == null)
					settingsAdaptivity = new BootstrapChartAdaptivitySettings();
				return settingsAdaptivity;
			}
		}
		/// <summary>
		/// The base call must come first, because it adds the "cssClasses" entry that this method
		/// looks up and extends.
		/// </summary>
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {			
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The default value comes from the virtual GetDefault*Script methods, so a derived
			// chart can supply its own default callback.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("customizeLabel", () => new JSONScriptValue(OnClientCustomizeLabel), GetDefaultCustomizeLabelScript()));
			jsonPropertiesInfo.Add(new JsonPropertyInfo("customizePoint", () => new JSONScriptValue(OnClientCustomizePoint), GetDefaultCustomizePointScript()));
			// Find returns null if no "cssClasses" entry was added, and the next line would then
			// throw.
			JsonPropertyInfo cssClassesProperty = jsonPropertiesInfo.Find(p => p.Name == "cssClasses");
			// The lambdas are stored, not run here, so CSS classes and label settings are read at
			// serialization time. Series label classes combine the common-series label class with
			// each series' own class through CombineLabelCssClasses.
			cssClassesProperty.NestedProperties.PropertiesInfo.AddRange(new List<JsonPropertyInfo> {
				new JsonPropertyInfo("legendText", ()=> CssClasses.GetCssClassForRender("LegendText"), string.Empty),
				new JsonPropertyInfo("legendRect", ()=> CssClasses.GetCssClassForRender("LegendRect"), string.Empty),
				new JsonPropertyInfo("legendMarkers", ()=> CssClasses.GetCssClassForRender("LegendMarkers"), string.Empty),
				new JsonPropertyInfo("seriesElements", SeriesCollection.GetCustomizedCssClasses),
				new JsonPropertyInfo("seriesLabelTexts", ()=> SeriesCollection.CombineLabelCssClasses(SettingsCommonSeries.Label.TextCssClass, s=> s.TextCssClass)),
				new JsonPropertyInfo("seriesLabelRects", ()=> SeriesCollection.CombineLabelCssClasses(SettingsCommonSeries.Label.RectCssClass, s=> s.RectCssClass)),
				new JsonPropertyInfo("seriesLabelConnectors", ()=> SeriesCollection.CombineLabelCssClasses(SettingsCommonSeries.Label.ConnectorCssClass, s=> s.ConnectorCssClass))
			});
		}
		/// <summary>
		/// Virtual so derived charts can supply a different default callback; the base returns the
		/// empty default.
		/// </summary>
		protected virtual JSONScriptValue GetDefaultCustomizeLabelScript() {
			return new JSONScriptValue(DefaultCustomizeLabel);
		}
		protected virtual JSONScriptValue GetDefaultCustomizePointScript() {
			return new JSONScriptValue(DefaultCustomizePoint);
		}
		protected override BootstrapUIWidgetCssClasses GetCssClasses() {
			return new BootstrapChartCssClassesBase(this);
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Reading each property here also creates any lazy settings object that has not yet
			// been created, so all of them take part in state tracking.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), SettingsAnimation, SettingsLegend, SettingsCommonSeries, SeriesCollection, SettingsAdaptivity);
		}
		protected internal override bool AreNecessaryPropertiesSet() {
			// A chart counts as configured when it has at least one series or the common-series
			// settings collected at least one JSON property; zero series and zero collected
			// properties give false whatever the base returns.
			bool result = SeriesCollection.Count > 0 || SettingsCommonSeries.JsonCollector.PropertiesCount > 0;
			// The count is read before this reset, so clearing the collector here does not change
			// the result computed above.
			SettingsCommonSeries.JsonCollector.ResetPropertiesInfo();
			return result && base.AreNecessaryPropertiesSet();
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			// In design mode only the base hierarchy is built and no chart control is added.
			if(!DesignMode)
				Controls.Add(new BootstrapChartControl(this));
		}
		protected override void RegisterIncludeScripts() {
			base.RegisterIncludeScripts();
			RegisterIncludeScript(typeof(BootstrapChartBase), BSChartsScriptResourceName);
		}
		protected override BootstrapUIWidgetTooltipSettings CreateTooltipSettings() {
			return new BootstrapChartTooltipSettings(this);
		}
		protected override ClientSideEventsBase CreateClientSideEvents() {
			return new BootstrapChartClientSideEventsBase();
		}
		string IClientCustomModifier.GetClientHandlerArgumentName(string eventName) {
			// An event name of "OnClientCustomizeLabel" gives "labelInfo"; any other name,
			// including "OnClientCustomizePoint", gives "pointInfo".
			return eventName.Equals("OnClientCustomizeLabel") ? "labelInfo" : "pointInfo";
		}
	}
	#endregion
}

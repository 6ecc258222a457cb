/*
 * Configures a server-side chart control whose settings are turned into JSON for the
 * "dx.BootstrapClientChart" client object. Simple options are stored through the inherited Get/Set
 * property helpers, each with a default. Attributes select the options that are serialized
 * automatically. CollectCustomProperties adds the crosshair object, the pane list and extra CSS
 * class entries by hand. Nested objects such as the axes, series collections and scroll bar
 * settings are created by factory overrides or on first access, and are listed in
 * GetStateManagedObjects so the control tracks their state. The area series base adds a value
 * field and point settings, and Assign copies both.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Design;
using System.Linq;
using System.Web.UI;
using System.Web.UI.Design;
using System.Web.UI.HtmlControls;
using System.Web.UI.WebControls;
using System.ComponentModel;
using System.ComponentModel.Design;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Utils.Serializing;
using DevExpress.Utils.Serializing.Localization;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Internal.Platform;
using DevExpress.Web.Rendering;
using DevExpress.Web.Scripts;
using DevExpress.XtraCharts.Native;
using DevExpress.Web.Bootstrap.Jsonizers;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Data.Access;
using DevExpress.XtraCharts;
using DevExpress.Utils.Text;
namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// The attributes register the control in the Bootstrap toolbox with its icon and designer, and
	/// tie licensing to BootstrapLicenseProvider.
	/// </summary>
	[
	ToolboxTabName(AssemblyInfo.DXTabBootstrap),
	DevExpress.Utils.Design.DXClientDocumentationProviderWeb("BootstrapChart"),
	ToolboxBitmap(typeof(DralaBexBitmapAccess), "Bitmaps256.BootstrapChart.bmp"),
	Designer("DevExpress.Web.Bootstrap.Design.BootstrapChartDesigner, " + AssemblyInfo.SRAssemblyBootstrapDesignFull),
	DXWebToolboxItem(true)
	]
	[LicenseProvider(typeof(BootstrapLicenseProvider))]
	public class BootstrapChart : BootstrapCoordinateSystemChart {
		internal const string DesignTimeImagesResourcePath = "DevExpress.Web.Bootstrap.DesignTimeImages.";
		internal const string DesignTimeIconName = "BootstrapChartDesignTimeIcon";
		internal const string DesignTimeIconFullName = DesignTimeImagesResourcePath + "BootstrapChartDesignTimeIcon.png";
		/// <summary>
		/// The bubble defaults use different units. The minimum is a diameter in pixels (12), while
		/// the maximum is a coefficient (0.2). Each must match the string in its property's
		/// DefaultValue attribute, or the designer treats the default as a changed value.
		/// </summary>
		internal static readonly decimal DefaultMinBubbleSize = (decimal)12;
		internal static readonly decimal DefaultMaxBubbleSize = (decimal)0.2;
		internal const bool DefaultCrosshairEnabled = false;
		internal const bool DefaultCrosshairLabelVisible = false;
		internal const bool DefaultAdjustOnZoom = true;
		internal const ChartPointerType DefaultScrollingMode = ChartPointerType.None;
		internal const ChartPointerType DefaultZoomingMode = ChartPointerType.None;
		internal const ChartResolveLabelOverlapping DefaultResolveLabelOverlapping = ChartResolveLabelOverlapping.None;
		/// <summary>
		/// This field and the next stay null until their property getters first run.
		/// </summary>
		BootstrapChartValueAxisCollection valueAxisCollection;
		BootstrapChartScrollBarSettings scrollBarSettings;
		/// <summary>
		/// Tells the base licensing check which type to validate. It matches the type passed to
		/// ValidateLicense in the constructor.
		/// </summary>
		protected override Type GetLicenseType() {
			return typeof(BootstrapChart);
		}
		/// <summary>
		/// The license is validated for every instance created, before any property is used.
		/// </summary>
		public BootstrapChart() {
			LicenseUtils.ValidateLicense(typeof(BootstrapChart));
		}
		#region Chart-specific Properties
		[
		DefaultValue(DefaultAdjustOnZoom),
		JsonBasicProperty,
		AutoFormatDisable,
		Description("Specifies whether or not to adjust the value axis when zooming the widget."),
		Category("Appearance")
		]
		public bool AdjustOnZoom {
			// The same default is passed to the getter, the setter and the DefaultValue attribute.
			// Changing one without the others breaks default detection.
			get { return GetBoolProperty("AdjustOnZoom", DefaultAdjustOnZoom); }
			set { SetBoolProperty("AdjustOnZoom", DefaultAdjustOnZoom, value); }
		}
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		Description("Provides access to CSS classes applied to visual elements of the Chart control."),
		Category("Appearance")
		]
		public new BootstrapChartCssClasses CssClasses { get { return (BootstrapChartCssClasses)base.CssClasses; } }
		/// <summary>
		/// This property and CrosshairLabelVisible have no JsonBasicProperty attribute.
		/// CollectCustomProperties writes them by hand into a nested "crosshair" object.
		/// </summary>
		[
		DefaultValue(DefaultCrosshairEnabled),
		AutoFormatDisable,
		Description("Specifies whether the crosshair is displayed."),
		Category("Appearance")
		]
		public bool CrosshairEnabled {
			get { return GetBoolProperty("CrosshairEnabled", DefaultCrosshairEnabled); }
			set { SetBoolProperty("CrosshairEnabled", DefaultCrosshairEnabled, value); }
		}
		/// <summary>
		/// This flag only has a visible effect when CrosshairEnabled is true. It is emitted as
		/// crosshair.label.visible.
		/// </summary>
		[
		DefaultValue(DefaultCrosshairLabelVisible),
		AutoFormatDisable,
		Description("Makes the crosshair labels visible. Applies only if the crosshair feature is enabled by the BootstrapChart.CrosshairEnabled property."),
		Category("Appearance")
		]
		public bool CrosshairLabelVisible {
			get { return GetBoolProperty("CrosshairLabelVisible", DefaultCrosshairLabelVisible); }
			set { SetBoolProperty("CrosshairLabelVisible", DefaultCrosshairLabelVisible, value); }
		}
		[
		DefaultValue(DefaultScrollingMode),
		JsonBasicProperty,
		AutoFormatDisable,
		Description("Enables a scrolling capability in a BootstrapChart and specifies a pointer type used for scrolling."),
		Category("Behavior"),
		Localizable(false)
		]
		public ChartPointerType ScrollingMode {
			// GetEnumProperty returns an untyped value, so it is cast back to ChartPointerType.
			get { return (ChartPointerType)GetEnumProperty("ScrollingMode", DefaultScrollingMode); }
			set { SetEnumProperty("ScrollingMode", DefaultScrollingMode, value); }
		}
		[
		DefaultValue(DefaultZoomingMode),
		JsonBasicProperty,
		AutoFormatDisable,
		Localizable(false),
		Description("Enables zooming capability in a BootstrapChart and specifies a pointer type used for zooming."),
		Category("Behavior"),
		]
		public ChartPointerType ZoomingMode {
			get { return (ChartPointerType)GetEnumProperty("ZoomingMode", DefaultZoomingMode); }
			set { SetEnumProperty("ZoomingMode", DefaultZoomingMode, value); }
		}
		[
		Category("Layout"),
		DefaultValue(false),
		JsonBasicProperty,
		AutoFormatDisable,
		Description("Specifies a value that defines whether to swap chart axes.")
		]
		public bool Rotated {
			get { return GetBoolProperty("Rotated", false); }
			set { SetBoolProperty("Rotated", false, value); }
		}
		[
		DefaultValue(true),
		JsonBasicProperty,
		AutoFormatDisable,
		Category("Layout"),
		Description("Indicates whether to synchronize value axes when they are displayed on a single pane."),
		]
		public bool SynchronizeMultiAxes {
			get { return GetBoolProperty("SynchronizeMultiAxes", true); }
			set { SetBoolProperty("SynchronizeMultiAxes", true, value); }
		}
		#region Panes
		[
		Localizable(false),
		NotifyParentProperty(true),
		Description("Defines the Chart control's panes collection."),
		Category("Layout"),
		TypeConverter(typeof(StringListConverter)), // to show strings collection editor in property grid
		AutoFormatDisable
		]
		public string[] Panes {
			// When nothing is stored, the getter returns the result of GetDefaultPanes, which is a
			// new empty array on each call.
			get { return (string[])GetObjectProperty("Panes", GetDefaultPanes()); }
			set {
				// Assigning an array with the same contents is skipped, so an unchanged pane list
				// is never written as a stored value.
				if(!CommonUtils.AreEqualsArrays(Panes, value))
					SetObjectProperty("Panes", GetDefaultPanes(), value);
			}
		}
		#endregion
		[
		JsonBasicProperty,
		AutoFormatDisable,
		DefaultValue(""),
		Localizable(false),
		Description("Specifies the default pane for the chart series."),
		Category("Layout")
		]
		public string DefaultPane {
			get { return GetStringProperty("DefaultPane", ""); }
			set { SetStringProperty("DefaultPane", "", value); }
		}
		#endregion
		#region Properties

		[
		MergableProperty(false),
		Category("Misc"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		JsonBasicProperty,
		Description("Specifies argument axis options for the Chart control."),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public BootstrapChartArgumentAxis ArgumentAxis { get { return argumentAxis; } }
		/// <summary>
		/// Unlike the value axes and the scroll bar settings, the argument axis is created when the
		/// field is initialized, so it is never null.
		/// </summary>
		BootstrapChartArgumentAxis argumentAxis = new BootstrapChartArgumentAxis();

		[
		JsonBasicProperty("valueAxis"),
		Category("Misc"),
		PersistenceMode(PersistenceMode.InnerProperty),
		MergableProperty(false),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Provides access to a collection of the Chart control's value axes.")
		]
		public BootstrapChartValueAxisCollection ValueAxisCollection {
			get {
				// The collection is created on first access with this chart as its owner. Later
				// reads return the same instance.
				if(valueAxisCollection == null) {
					valueAxisCollection = new BootstrapChartValueAxisCollection(this);
				}
				return valueAxisCollection;
			}
		}

		[
		PersistenceMode(PersistenceMode.InnerProperty),
		MergableProperty(false),
		JsonBasicProperty("series"),
		AutoFormatEnable,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Specifies options for Chart widget series."),
		Category("Misc")
		]
		public new BootstrapChartSeriesCollection SeriesCollection {
			// This cast succeeds because CreateSeriesCollection is overridden below to build a
			// BootstrapChartSeriesCollection.
			get { return (BootstrapChartSeriesCollection)base.SeriesCollection; }
		}
		[
		DefaultValue(typeof(decimal), "0.2"),
		JsonBasicProperty,
		AutoFormatDisable,
		Category("Settings"),
		Description("Specifies a coefficient determining the diameter of the largest bubble in a bubble series.")
		]
		public decimal MaxBubbleSize {
			// This value is a coefficient, not pixels. For example, the default 0.2 is a fraction,
			// while MinBubbleSize's 12 is in pixels.
			get { return GetDecimalProperty("MaxBubbleSize", DefaultMaxBubbleSize); }
			set { SetDecimalProperty("MaxBubbleSize", DefaultMaxBubbleSize, value); }
		}
		[
		AutoFormatDisable,
		Category("Settings"),
		JsonBasicProperty,
		DefaultValue(typeof(decimal), "12"),
		Description("Specifies the diameter of the smallest bubble in a bubble series measured in pixels.")
		]
		public decimal MinBubbleSize {
			get { return GetDecimalProperty("MinBubbleSize", DefaultMinBubbleSize); }
			set { SetDecimalProperty("MinBubbleSize", DefaultMinBubbleSize, value); }
		}

		#region SettingsScrollBar
		[
		Description("Provides access to the Chart's scroll bar settings."),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		JsonBasicProperty("scrollBar")
		]
		public BootstrapChartScrollBarSettings SettingsScrollBar {
			get {
				if(scrollBarSettings == null) {
					// The settings are created lazily with this chart as owner.
					// GetStateManagedObjects reads this property, which forces creation.
					scrollBarSettings = new BootstrapChartScrollBarSettings(this);
				}
				return scrollBarSettings;
			}
		}
		#endregion
		[
		JsonBasicProperty("commonSeriesSettings"),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Settings"),
		Description("Provides access to settings applied to all series displayed by the Chart control."),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public new BootstrapChartCommonSeries SettingsCommonSeries { get { return (BootstrapChartCommonSeries)base.SettingsCommonSeries; } }
		[
		MergableProperty(false),
		Category("Client-Side"),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatDisable,
		Description("Gets an object that lists the client-side events specific to the BootstrapChart.")
		]
		public new BootstrapChartClientSideEvents ClientSideEvents {
			// This cast relies on CreateClientSideEvents returning BootstrapChartClientSideEvents.
			get { return (BootstrapChartClientSideEvents)base.ClientSideEvents; }
		}
		[
		DefaultValue(ChartResolveLabelOverlapping.None),
		JsonBasicProperty,
		AutoFormatDisable,
		Description("Specifies how the chart must behave when series point labels overlap."),
		Category("Appearance")
		]
		public ChartResolveLabelOverlapping ResolveLabelOverlapping {
			get { return (ChartResolveLabelOverlapping)GetEnumProperty("ResolveLabelOverlapping", ChartResolveLabelOverlapping.None); }
			set { SetEnumProperty("ResolveLabelOverlapping", ChartResolveLabelOverlapping.None, value); }
		}
		[
		Category("Settings"), Description(""),
		JsonBasicProperty("commonAxisSettings"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty)
		]
		public new BootstrapChartAxisSettingsBase SettingsCommonAxis { get { return (BootstrapChartAxisSettingsBase)base.SettingsCommonAxisInternal; } }
		/// <summary>
		/// SettingsCommonAxis casts base.SettingsCommonAxisInternal to
		/// BootstrapChartAxisSettingsBase, so this factory must keep returning that type.
		/// </summary>
		protected override BootstrapChartCommonAxisSettings CreateSettingsCommonAxis() {
			return new BootstrapChartAxisSettingsBase();
		}
		#endregion

		/// <summary>
		/// Runs after the base collects its entries. The added entries either hold lambdas or
		/// method groups that are evaluated when the JSON is written, or, for panes, a list built
		/// during this call.
		/// </summary>
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Builds {"crosshair": {"enabled": ..., "label": {"visible": ...}}} from the two
			// crosshair properties.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("crosshair", new JsonNestedProperties(new List<JsonPropertyInfo>() {
				new JsonPropertyInfo("enabled", () => CrosshairEnabled, false),
				new JsonPropertyInfo("label", new JsonNestedProperties(new List<JsonPropertyInfo>() {
					new JsonPropertyInfo("visible", () => CrosshairLabelVisible, false)
				}))
			})));
			// Panes are emitted only when the list is non-empty. Each name is wrapped in its own
			// object, so { "top", "bottom" } becomes [{name:"top"},{name:"bottom"}].
			if(Panes != null && Panes.Length > 0) {
				List<Dictionary<string, string>> panes = new List<Dictionary<string, string>> { };
				foreach(string item in Panes) {
					panes.Add(new Dictionary<string, string> { { "name", item } });
				}
				// The closure captures the list built here, so pane changes made after collection
				// do not reach this entry.
				jsonPropertiesInfo.Add(new JsonPropertyInfo("panes", () => panes));
			}
			// The code relies on the base having already added a "cssClasses" entry. Find returns
			// null otherwise, and the next statement would then throw.
			JsonPropertyInfo cssClasses = jsonPropertiesInfo.Find((p) => p.Name == "cssClasses");
			cssClasses.NestedProperties.PropertiesInfo.AddRange(new List<JsonPropertyInfo>() {
				new JsonPropertyInfo("scrollBar", () => CssClasses.GetCssClassForRender("ScrollBar"), string.Empty),
				new JsonPropertyInfo("crossHairLine", () => CssClasses.GetCssClassForRender("CrossHairLine"), string.Empty),
				new JsonPropertyInfo("crossHairCircle", () => CssClasses.GetCssClassForRender("CrossHairCircle"), string.Empty),
				new JsonPropertyInfo("crossHairLabelText", () => CssClasses.GetCssClassForRender("CrossHairLabelText"), string.Empty),
				new JsonPropertyInfo("crossHairLabelRect", () => CssClasses.GetCssClassForRender("CrossHairLabelRect"), string.Empty)
			 });
			// These conditional entries are added only when the argument axis has strips or
			// constant lines. The method group is invoked later to supply their class names.
			if(ArgumentAxis.StripCollection.Count > 0)
				cssClasses.NestedProperties.PropertiesInfo.Add(new JsonPropertyInfo("argumentAxisStripCollection", ArgumentAxis.StripCollection.GetCustomizedCssClasses));
			if(ArgumentAxis.ConstantLineCollection.Count > 0)
				cssClasses.NestedProperties.PropertiesInfo.Add(new JsonPropertyInfo("argumentAxisConstantLineCollection", ArgumentAxis.ConstantLineCollection.GetCustomizedCssClasses));
			// This check is true when any value axis has at least one strip. The same test for
			// constant lines follows.
			if(ValueAxisCollection.Where((a) => a.StripCollection.Count > 0).Count() > 0)
				cssClasses.NestedProperties.PropertiesInfo.Add(new JsonPropertyInfo("valueAxisStripCollection", GetValueAxesStripClasses));
			if(ValueAxisCollection.Where((a) => a.ConstantLineCollection.Count > 0).Count() > 0)
				cssClasses.NestedProperties.PropertiesInfo.Add(new JsonPropertyInfo("valueAxisConstantLineCollection", GetValueAxesConstantLineClasses));
		}
		/// <summary>
		/// Flattens the customized strip classes of every value axis into one list, in axis order
		/// and then strip order. For example, axes with classes [a] and [b, c] yield [a, b, c].
		/// </summary>
		protected List<string> GetValueAxesStripClasses() {
			List<string> result = new List<string>();
			List<BootstrapChartStripCollection> valueAxesStrips = ValueAxisCollection.Select((a) => a.StripCollection).ToList();
			foreach(BootstrapChartStripCollection stripCollection in valueAxesStrips) {
				result.AddRange(stripCollection.GetCustomizedCssClasses());
			}
			return result;
		}
		/// <summary>
		/// Same flattening as GetValueAxesStripClasses, applied to each value axis's constant
		/// lines.
		/// </summary>
		protected List<string> GetValueAxesConstantLineClasses() {
			List<string> result = new List<string>();
			List<BootstrapChartConstantLineCollection> valueAxesConstantLines = ValueAxisCollection.Select((a) => a.ConstantLineCollection).ToList();
			foreach(BootstrapChartConstantLineCollection constantLineCollection in valueAxesConstantLines) {
				result.AddRange(constantLineCollection.GetCustomizedCssClasses());
			}
			return result;
		}
		/// <summary>
		/// This name selects the client-side object that receives the serialized options.
		/// </summary>
		protected override string GetClientObjectClassName() {
			return "dx.BootstrapClientChart";
		}
		protected override ClientSideEventsBase CreateClientSideEvents() {
			return new BootstrapChartClientSideEvents();
		}
		/// <summary>
		/// The four nested objects are appended to the base list so their state is tracked with the
		/// control. Reading ValueAxisCollection and SettingsScrollBar here creates them if needed.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] {
				ArgumentAxis,
				ValueAxisCollection,
				SettingsScrollBar,
				SettingsCommonAxis
			});
		}
		/// <summary>
		/// Derived charts can override this to supply other default panes. Each call allocates a
		/// new array, which keeps callers from sharing one instance.
		/// </summary>
		protected virtual string[] GetDefaultPanes() {
			return new string[] { };
		}
		/// <summary>
		/// The base stores the object this factory returns, and SeriesCollection casts it back to
		/// the derived type.
		/// </summary>
		protected override BootstrapChartSeriesCollectionBase CreateSeriesCollection() {
			return new BootstrapChartSeriesCollection(this);
		}
		/// <summary>
		/// SettingsCommonSeries casts the object this factory returns, and UseAggregation reaches
		/// through it.
		/// </summary>
		protected override BootstrapChartCommonSeriesBase CreateSettingsCommonSeries() {
			return new BootstrapChartCommonSeries(this);
		}
		/// <summary>
		/// CssClasses casts the object this factory returns, and CollectCustomProperties resolves
		/// the extra scroll bar and crosshair classes through it.
		/// </summary>
		protected override BootstrapUIWidgetCssClasses GetCssClasses() {
			return new BootstrapChartCssClasses(this);
		}
		[
		DefaultValue(false),
		AutoFormatDisable,
		Category("Settings"),
		Description("Specifies whether to filter the series points depending on their quantity."),
		JsonBasicProperty,
		EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false)
		]
		public bool UseAggregation {
			// The property has no storage of its own. It reads and writes
			// SettingsCommonSeries.Aggregation.Enabled, and it is hidden from the property grid
			// and IntelliSense.
			get { return SettingsCommonSeries.Aggregation.Enabled; }
			set { SettingsCommonSeries.Aggregation.Enabled = value; }
		}
	}

	#region Series
	/// <summary>
	/// Base for series that take values from one data field and expose point settings. It relies on
	/// the inherited series behavior for everything else.
	/// </summary>
	public abstract class BootstrapChartAreaSeriesBase : BootstrapChartSeriesBase, IBootstrapChartPointSeries {
		BootstrapChartPointSettings pointSettings;

		/// <summary>
		/// The default field name, the DefaultValue attribute string and the getter/setter default
		/// must stay equal.
		/// </summary>
		internal const string DefaultValueField = "val";
		[
		Category("Data"), Description("Specifies which data source field provides values for series points."),
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
		DefaultValue(DefaultValueField),
		Localizable(false),
		NotifyParentProperty(true),
		AutoFormatDisable,
		JsonBasicProperty
		]
		public string ValueField {
			get { return GetStringProperty("ValueField", DefaultValueField); }
			set { SetStringProperty("ValueField", DefaultValueField, value); }
		}

		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		AutoFormatEnable,
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		JsonBasicProperty,
		Category("Settings"),
		Description("Configures series points.")
		]
		public new BootstrapChartPointSettings Point {
			get {
				// Point settings are created on first access with the series as owner.
				// GetStateManagedObjects touches Point, which ensures they exist for state
				// tracking.
				if(pointSettings == null) {
					pointSettings = new BootstrapChartPointSettings(this);
				}
				return pointSettings;
			}
		}
		/// <summary>
		/// The parameterless constructor supports markup and designer creation. The other
		/// constructor passes a schema accessor to the base, presumably for data field lookup.
		/// </summary>
		public BootstrapChartAreaSeriesBase() { }
		public BootstrapChartAreaSeriesBase(IDataSourceViewSchemaAccessor owner) : base(owner) { }

		/// <summary>
		/// Point is appended to the base state objects, so point settings are tracked together with
		/// the series' own state.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] {
				Point
			});
		}

		/// <summary>
		/// The base fields are always copied. ValueField and point settings are copied only when
		/// the source is also an area series; other series types contribute only the base fields.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			var sourceSeries = source as BootstrapChartAreaSeriesBase;
			if(sourceSeries != null) {
				ValueField = sourceSeries.ValueField;
				Point.Assign(sourceSeries.Point);
			}
		}
	}
	#endregion
}

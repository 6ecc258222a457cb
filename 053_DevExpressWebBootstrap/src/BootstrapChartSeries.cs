/*
 * Describes a cartesian chart series whose configuration is a set of keyed, defaulted properties.
 * The properties map data-source field names, appearance, stacking and reduction options. Scalar
 * properties go through the base class's Get/Set helpers, each with a default constant. Two nested
 * settings objects, point and value-error-bar, are created lazily with this series as owner.
 * Assign copies one series into another: it lets the base copy its part, then copies every
 * property here and delegates the nested objects to their own Assign. The nested objects also join
 * the base class's state-managed objects and are added to the JSON description.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Each scalar property passes the same constant to its DefaultValue attribute and to its
	/// getter and setter. Changing a default therefore means changing only the constant, which
	/// keeps the designer default and the stored fallback the same.
	/// </summary>
	public class BootstrapChartSeries : BootstrapChartSeriesBase, IBootstrapChartPointSeries, IBootstrapChartUncertaintySeries {
		/// <summary>
		/// These constants use new to hide same-named base members. The attributes and accessors in
		/// this class bind to these values, not the base ones.
		/// </summary>
		internal new const string DefaultLowValueField = "low";
		internal new const string DefaultHighValueField = "high";
		internal new const string DefaultOpenValueField = "open";
		internal new const string DefaultSizeField = "size";
		internal new const string DefaultCloseValueField = "close";
		internal new const string DefaultValueField = "val";
		internal new const string DefaultRangeValue1Field = "val1";
		internal new const string DefaultRangeValue2Field = "val2";
		internal new const int DefaultCornerRadius = 0;
		internal new const SeriesType DefaultType = SeriesType.Line;
		internal new const FinancialChartReductionLevel DefaultReductionLevel = FinancialChartReductionLevel.Close;
		internal new const string DefaultStack = "default";
		internal new const int DefaultMinBarSize = 0;
		/// <summary>
		/// Both fields stay null until the Point or ValueErrorBar getter first runs. Code in this
		/// class should read them through those getters, never directly.
		/// </summary>
		BootstrapChartPointSettings pointSettings;
		BootstrapChartValueErrorBarSettings valueErrorBarSettings;

		public BootstrapChartSeries() : base() { }
		public BootstrapChartSeries(IDataSourceViewSchemaAccessor owner) : base(owner) { }

		#region design
		[
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
		AutoFormatDisable,
		NotifyParentProperty(true),
		Category("Data"),
		DefaultValue(DefaultValueField),
		Localizable(false),
		Description("Specifies which data source field provides values for series points."),
		JsonBasicProperty
		]
		public string ValueField {
			// The key string must stay "ValueField" for both get and set, or reads and writes
			// would go to different entries.
			get { return GetStringProperty("ValueField", DefaultValueField); }
			set { SetStringProperty("ValueField", DefaultValueField, value); }
		}
		#endregion
		#region design
		[
		Category("Data"),
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
		NotifyParentProperty(true),
		AutoFormatDisable,
		DefaultValue(DefaultCloseValueField),
		Localizable(false),
		Description("Specifies which data source field provides close values for points of a financial series."),
		JsonBasicProperty
		]
		public string CloseValueField {
			get { return GetStringProperty("CloseValueField", DefaultCloseValueField); }
			set { SetStringProperty("CloseValueField", DefaultCloseValueField, value); }
		}
		#endregion
		#region design
		[
		NotifyParentProperty(true),
		AutoFormatDisable,
		DefaultValue(DefaultCornerRadius),
		Category("Appearance"),
		Description("Makes bars look rounded. Applies only to bar-like series."),
		JsonBasicProperty
		]
		public int CornerRadius {
			get { return GetIntProperty("CornerRadius", DefaultCornerRadius); }
			set {
				// The check runs before SetIntProperty. If CheckNegativeValue throws, the
				// previously stored radius is left unchanged; 0, the default, is non-negative and
				// passes.
				CommonUtils.CheckNegativeValue(value, "CornerRadius");
				SetIntProperty("CornerRadius", DefaultCornerRadius, value);
			}
		}
		#endregion
		#region design
		[
		Category("Data"),
		AutoFormatDisable,
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
		NotifyParentProperty(true),
		DefaultValue(DefaultHighValueField),
		Localizable(false),
		Description("Specifies which data source field provides high values for points of a financial series."),
		JsonBasicProperty
		]
		public string HighValueField {
			get { return GetStringProperty("HighValueField", DefaultHighValueField); }
			set { SetStringProperty("HighValueField", DefaultHighValueField, value); }
		}
		#endregion
		#region design
		[
		Category("Data"),
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
		NotifyParentProperty(true),
		DefaultValue(DefaultLowValueField),
		Localizable(false),
		AutoFormatDisable,
		Description("Specifies which data source field provides low values for points of a financial series."),
		JsonBasicProperty
		]
		public string LowValueField {
			get { return GetStringProperty("LowValueField", DefaultLowValueField); }
			set { SetStringProperty("LowValueField", DefaultLowValueField, value); }
		}
		#endregion
		#region design
		[
		Category("Data"),
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
		NotifyParentProperty(true),
		AutoFormatDisable,
		DefaultValue(DefaultOpenValueField),
		Localizable(false),
		Description("Specifies which data source field provides open values for points of a financial series."),
		JsonBasicProperty
		]
		public string OpenValueField {
			get { return GetStringProperty("OpenValueField", DefaultOpenValueField); }
			set { SetStringProperty("OpenValueField", DefaultOpenValueField, value); }
		}
		#endregion
		#region design
		[
		Category("Data"),
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
		NotifyParentProperty(true),
		AutoFormatDisable,
		DefaultValue(DefaultSizeField),
		Localizable(false),
		Description("Specifies which data source field provides size values for bubbles. Required by and applies only to bubble series."),
		JsonBasicProperty
		]
		public string SizeField {
			get { return GetStringProperty("SizeField", DefaultSizeField); }
			set { SetStringProperty("SizeField", DefaultSizeField, value); }
		}
		#endregion
		#region design
		[
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
		NotifyParentProperty(true),
		AutoFormatDisable,
		DefaultValue(DefaultRangeValue1Field),
		Category("Data"),
		Localizable(false),
		Description("Coupled with the BootstrapChartSeries.RangeValue2Field option, specifies which data source field provides values for a range-like series."),
		JsonBasicProperty
		]
		public string RangeValue1Field {
			get { return GetStringProperty("RangeValue1Field", DefaultRangeValue1Field); }
			set { SetStringProperty("RangeValue1Field", DefaultRangeValue1Field, value); }
		}
		#endregion
		#region design
		[
		DefaultValue(DefaultRangeValue2Field),
		TypeConverter(typeof(System.Web.UI.Design.DataSourceViewSchemaConverter)),
		Category("Data"),
		NotifyParentProperty(true),
		AutoFormatDisable,
		Localizable(false),
		Description("Coupled with the BootstrapChartSeries.RangeValue1Field option, specifies which data source field provides values for a range-like series."),
		JsonBasicProperty
		]
		public string RangeValue2Field {
			get { return GetStringProperty("RangeValue2Field", DefaultRangeValue2Field); }
			set { SetStringProperty("RangeValue2Field", DefaultRangeValue2Field, value); }
		}
		#endregion
		#region design
		/// <summary>
		/// ReductionLevel carries no JsonBasicProperty attribute, unlike most properties here.
		/// CollectCustomProperties emits it instead, as the nested reduction.level entry.
		/// </summary>
		[
		AutoFormatDisable,
		NotifyParentProperty(true),
		DefaultValue(DefaultReductionLevel),
		Category("Layout"),
		Localizable(false),
		Description("Specifies reduction options for financial series: whether high, low, open or close prices of points should be compared.")
		]
		public FinancialChartReductionLevel ReductionLevel {
			// The value read from the enum helper is cast back to FinancialChartReductionLevel, so
			// the key must only ever be written through this setter.
			get { return (FinancialChartReductionLevel)GetEnumProperty("ReductionLevel", DefaultReductionLevel); }
			set { SetEnumProperty("ReductionLevel", DefaultReductionLevel, value); }
		}
		#endregion
		#region design
		[
		AutoFormatDisable,
		NotifyParentProperty(true),
		DefaultValue(DefaultType),
		Category("Misc"),
		Localizable(false),
		Description("Sets the series type."),
		JsonBasicProperty
		]
		public SeriesType Type {
			get { return (SeriesType)GetEnumProperty("Type", DefaultType); }
			set { SetEnumProperty("Type", DefaultType, value); }
		}
		#endregion
		#region design
		[
		AutoFormatDisable,
		Category("Layout"),
		DefaultValue(DefaultStack),
		NotifyParentProperty(true),
		Localizable(false),
		Description("Specifies which stack the series should belongs to. Applies only to stacked bar and full-stacked bar series."),
		JsonBasicProperty
		]
		public string Stack {
			get { return GetStringProperty("Stack", DefaultStack); }
			set { SetStringProperty("Stack", DefaultStack, value); }
		}
		#endregion
		#region design
		[
		DefaultValue(DefaultMinBarSize),
		Category("Settings"),
		AutoFormatDisable,
		NotifyParentProperty(true),
		Description("Specifies the minimal possible height (or length if the chart is rotated) of a bar in pixels. Applies only to bar-like series."),
		JsonBasicProperty
		]
		public int MinBarSize {
			get { return GetIntProperty("MinBarSize", DefaultMinBarSize); }
			set {
				// Same guard as CornerRadius: a value such as -1 reaches CheckNegativeValue before
				// anything is stored, while 0 and larger values go on to SetIntProperty.
				CommonUtils.CheckNegativeValue(value, "MinBarSize");
				SetIntProperty("MinBarSize", DefaultMinBarSize, value);
			}
		}
		#endregion
		#region design
		[
		AutoFormatEnable,
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		Description("Configures series points in scatter, line and area-like series."),
		JsonBasicProperty
		]
		public BootstrapChartPointSettings Point {
			get {
				// The first read creates the settings object with this series as owner, and later
				// reads return that same instance. Assign and GetStateManagedObjects both read
				// Point, so either call creates it.
				if(pointSettings == null)
					pointSettings = new BootstrapChartPointSettings(this);
				return pointSettings;
			}
		}
		#endregion
		#region design
		[
		AutoFormatEnable,
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Settings"),
		Description("Configures error bars for numeric axes."),
		JsonBasicProperty
		]
		public BootstrapChartValueErrorBarSettings ValueErrorBar {
			get {
				if(valueErrorBarSettings == null)
					valueErrorBarSettings = new BootstrapChartValueErrorBarSettings(this);
				return valueErrorBarSettings;
			}
		}
		#endregion
		public override void Assign(CollectionItem source) {
			// The base copies its own part first. A source of another CollectionItem type then
			// stops at the cast below and contributes only that base part.
			base.Assign(source);
			BootstrapChartSeries sourceSeries = source as BootstrapChartSeries;
			if(sourceSeries != null) {
				// The values are copied through the public setters, so CornerRadius and MinBarSize
				// go through their negative-value checks again.
				ValueField = sourceSeries.ValueField;
				CloseValueField = sourceSeries.CloseValueField;
				CornerRadius = sourceSeries.CornerRadius;
				HighValueField = sourceSeries.HighValueField;
				LowValueField = sourceSeries.LowValueField;
				OpenValueField = sourceSeries.OpenValueField;
				SizeField = sourceSeries.SizeField;
				RangeValue1Field = sourceSeries.RangeValue1Field;
				RangeValue2Field = sourceSeries.RangeValue2Field;
				ReductionLevel = sourceSeries.ReductionLevel;
				Type = sourceSeries.Type;
				MinBarSize = sourceSeries.MinBarSize;
				Stack = sourceSeries.Stack;
				// The target keeps its own nested settings instances and has them copy from the
				// source's instances; it never takes over the source's objects. Reading
				// sourceSeries.Point also creates the source's settings if it had none.
				Point.Assign(sourceSeries.Point);
				ValueErrorBar.Assign(sourceSeries.ValueErrorBar);
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Adds a nested "reduction" object holding "level". The getter lambda reads
			// ReductionLevel when the JSON is produced, not when it is collected. Close is passed
			// alongside, matching DefaultReductionLevel.
			jsonPropertiesInfo.Add(
				new JsonPropertyInfo("reduction", new JsonNestedProperties(new List<JsonPropertyInfo>() {
				new JsonPropertyInfo("level", new JsonPropertyValueGetter(() => ReductionLevel), FinancialChartReductionLevel.Close)
			})));
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Appends the point and error-bar settings to whatever the base reports, so their
			// state is tracked with the series. Reading the properties here creates both objects
			// if they did not exist yet.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), Point, ValueErrorBar);
		}
	}
}

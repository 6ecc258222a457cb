using System;
using System.Collections.Generic;
using DevExpress.XtraCharts.Native;
using DevExpress.XtraCharts.Design;
using DevExpress.XtraCharts.Web;
using DevExpress.XtraCharts.Web.Internal;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using DevExpress.Utils;
using DevExpress.XtraCharts;
using DevExpress.Web.Internal;
using System.Drawing.Design;
using DevExpress.Utils.Serializing;
using DevExpress.Utils.Serializing.Helpers;
using System.Web.UI;
using DevExpress.Web;
using DevExpress.Web.Bootstrap.Internal;
using System.ComponentModel.Design.Serialization;
namespace DevExpress.Web.Bootstrap {
	public abstract class BootstrapChartCommonAxisSettings : JsonCollectionItem {
		internal const int DefaultMinorTickCount = 0;
		internal const DefaultBoolean DefaultGridVisible = DefaultBoolean.Default;
		internal const DefaultBoolean DefaultMinorGridVisible = DefaultBoolean.Default;
		internal const DefaultBoolean DefaultTickVisible = DefaultBoolean.Default;
		internal const DefaultBoolean DefaultMinorTickVisible = DefaultBoolean.Default;
		internal const int DefaultLogarithmBase = 10;
		internal const int DefaultTickLength = 8;
		internal const AxisScaleType DefaultType = AxisScaleType.Auto;
		internal const decimal DefaultTickInterval = 0;
		internal const VizTimeInterval DefaultTickIntervalUnit = VizTimeInterval.None;
		public BootstrapChartCommonAxisSettings() { }

        #region properties

        [AutoFormatDisable, Category("Appearance"), DefaultValue(DefaultMinorTickCount), JsonBasicProperty]
        [Description("")]
        [NotifyParentProperty(true)]
		public int MinorTickCount {
			get { return GetIntProperty("MinorTickCount", DefaultMinorTickCount); }
			set {
				// Zero is allowed and is the default; only negative counts are rejected.
				CommonUtils.CheckNegativeValue(value, "MinorTickCount");
				SetIntProperty("MinorTickCount", DefaultMinorTickCount, value);
			}
		}
		[AutoFormatDisable]
		[Category("Settings")]
        [Description("")]
        [DefaultValue(VizTimeInterval.None)]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public VizTimeInterval MinorTickIntervalUnit {
			get { return (VizTimeInterval)GetEnumProperty("MinorTickIntervalUnit", VizTimeInterval.None); }
			set { SetEnumProperty("MinorTickIntervalUnit", VizTimeInterval.None, value); }
		}
		/// <summary>
		/// Gets or sets the distance between minor ticks. 
		/// </summary>
		/// <value>A <see cref="System.Decimal">Decimal</see> value specifying the distance between minor ticks. The default is 0</value>
		[AutoFormatDisable, Category("Appearance"), DefaultValue(typeof(decimal), "0")]
        [NotifyParentProperty(true)]
        [Description("")]
		public decimal MinorTickInterval {
			get {
				return GetDecimalProperty("MinorTickInterval", DefaultTickInterval);
			}
			set {
				// The decimal is cast to double only for the sign check; the stored value stays
				// the exact decimal.
				CommonUtils.CheckNegativeValue((double)value, "MinorTickInterval");
				SetDecimalProperty("MinorTickInterval", DefaultTickInterval, value);
			}
		}
		[AutoFormatDisable]
		[Category("Settings"),
        Description(""),
        DefaultValue(VizTimeInterval.None)]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public VizTimeInterval TickIntervalUnit {
			get { return (VizTimeInterval)GetEnumProperty("TickIntervalUnit", VizTimeInterval.None); }
			set { SetEnumProperty("TickIntervalUnit", VizTimeInterval.None, value); }
		}
		/// <summary>
		/// Gets or sets the interval between major grid lines and ticks displayed on the axis. 
		/// </summary>
		/// <value>A <see cref="System.Decimal">Decimal</see> value specifying the distance between major grid lines and ticks.</value>
		[AutoFormatDisable]
		[Category("Appearance"),
        Description(""),
		DefaultValue(typeof(decimal), "0")]
        [NotifyParentProperty(true)]
        public decimal TickInterval {
			get {
				return GetDecimalProperty("TickInterval", DefaultTickInterval);
			}
			set {
				// Negative intervals are rejected before storing; zero is allowed and equals the
				// default, which leaves the interval to the client.
				CommonUtils.CheckNegativeValue((double)value, "TickInterval");
				SetDecimalProperty("TickInterval", DefaultTickInterval, value);
			}
		}
		/// <summary>
		/// Gets or sets the base of the logarithm yieding logarithmic scale.
		/// </summary>
		/// <value>
		/// The logarithm base of logarithmic scale. 
		/// The default value is 10.
		/// </value>
		[AutoFormatDisable, Category("Settings"), DefaultValue(DefaultLogarithmBase), JsonBasicProperty]
		[Range(2, int.MaxValue)]
		[NotifyParentProperty(true)]
        [Description("")]
        public int LogarithmBase {
			get { return GetIntProperty("LogarithmBase", DefaultLogarithmBase); }
			set {
				SetIntProperty("LogarithmBase", DefaultLogarithmBase, value);
			}
		}
		/// <summary>
		/// Gets or sets the margin size between corresponding (max + margin)  axis boundary and actual max value of this axis.
		/// </summary>
		/// <value>A <see cref="double">Double</see> value specifying the size of the axis margin.</value>
		[AutoFormatDisable, Category("Appearance"), DefaultValue(null), JsonBasicProperty]
		[NotifyParentProperty(true)]
        [Description("")]
        public double? MaxValueMargin {
			// Null means no margin is set, and null is also the default value, so an unset margin
			// leaves the choice to the client.
			get { return GetObjectProperty<double?>("MaxValueMargin", null); }
			set {
				SetObjectProperty("MaxValueMargin", null, value);
			}
		}
		/// <summary>
		/// Specifies the axis scale type.
		/// </summary>
		/// <value>A <see cref="AxisScaleType"/> enumeration value specifying the axis scale type.</value>
		[AutoFormatDisable]
		[Category("Misc"),
        Description(""),
        DefaultValue(DefaultType), JsonBasicProperty]
		[NotifyParentProperty(true)]
		[Localizable(false)]
		public AxisScaleType Type {
			get { return (AxisScaleType)GetEnumProperty("Type", DefaultType); }
			set { SetEnumProperty("Type", DefaultType, value); }
		}
		/// <summary>
		/// Specifies whether ticks and grid lines should cross axis labels or lie between them. Applies only to the axes of the "discrete" type.
		/// </summary>
		/// <value>A <see cref="DevExpress.Web.Bootstrap.DiscreteAxisDivisionMode"/> enumeration value specifying whether ticks and grid lines should cross axis labels or lie between them.</value>
		[AutoFormatDisable, Category("Layout"), DefaultValue(DiscreteAxisDivisionMode.BetweenLabels), JsonBasicProperty]
		[NotifyParentProperty(true)]
        [Description(( "Specifies whether ticks and grid lines should cross axis labels or lie between them. Applies only to the axes of the \"discrete\" type." ))]
		public DiscreteAxisDivisionMode DiscreteAxisDivisionMode {
			get { return (DiscreteAxisDivisionMode)GetEnumProperty("DiscreteAxisDivisionMode", DiscreteAxisDivisionMode.BetweenLabels); }
			set { SetEnumProperty("DiscreteAxisDivisionMode", DiscreteAxisDivisionMode.BetweenLabels, value); }
		}

		/// <summary>
		/// Specifies whether to place minor ticks between major ticks (instead of the default mode, where ticks are situated between major grid lines).
		/// </summary>
		/// <value>
		/// A <i>Boolean</i> value that specifies whether to place minor ticks between major ticks.
		/// The default value is <i>true</i>.
		/// </value>
		[EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[AutoFormatDisable]
		[Category("Appearance"), DefaultValue(true)]
		[NotifyParentProperty(true)]
		[Obsolete("This member is not used any longer")]
		[Browsable(false)]
        [Description(( "This functionality is deprecated as redundant." ))]
		public bool SetTicksAtUnitBeginning {
			get { return GetBoolProperty("SetTicksAtUnitBeginning", true); }
			set { SetBoolProperty("SetTicksAtUnitBeginning", true, value); }
		}
		/// <summary>
		/// Specifies whether the orientation and order of axis values are inverted.
		/// </summary>
		/// <value>
		/// A <i>Boolean</i> value that specifies whether the axis is inverted. The default value is <i>false</i>.</value>
		[AutoFormatDisable, Category("Layout"), DefaultValue(false), JsonBasicProperty]
		[NotifyParentProperty(true)]
        [Description(( "Inverts the axis." ))]
		public bool Inverted {
			get { return GetBoolProperty("Inverted", false); }
			set { SetBoolProperty("Inverted", false, value); }
		}
		/// <summary>
		/// Gets or sets the length of major ticks.
		/// </summary>
		/// <value>An integer value that specifies the length of major tick marks in pixels. 
		/// The default value is 8.</value>
		[AutoFormatDisable, Category("Appearance"), DefaultValue(DefaultTickLength)]
		[NotifyParentProperty(true)]
        [Description(( "Specifies the length of ticks in pixels." ))]
        public int TickLength {
			get { return GetIntProperty("TickLength", DefaultTickLength); }
			set {
				// Zero is rejected as well as negatives, so a stored tick length is always at
				// least 1.
				CommonUtils.CheckNegativeOrZeroValue(value, "TickLength");
				SetIntProperty("TickLength", DefaultTickLength, value);
			}
		}
		/// <summary>
		/// Gets or sets the length of minor ticks.
		/// </summary>
		/// <value>An integer value that specifies the length of minor tick marks in pixels. 
		/// The default value is 8.</value>
		[AutoFormatDisable, Category("Appearance"), DefaultValue(DefaultTickLength)]
		[NotifyParentProperty(true)]
        [Description(( "Specifies the length of minor ticks in pixels." ))]
        public int MinorTickLength {
			get { return GetIntProperty("MinorTickLength", DefaultTickLength); }
			set {
				// Same rule as TickLength: a minor tick length must be positive.
				CommonUtils.CheckNegativeOrZeroValue(value, "MinorTickLength");
				SetIntProperty("MinorTickLength", DefaultTickLength, value);
			}
		}
		/// <summary>
		/// Gets or sets whether axis ticks are shown.
		/// </summary>
		/// 
		/// <value>A <see cref="DevExpress.Utils.DefaultBoolean"/> value that specifies whether axis ticks are visible.</value>
		[AutoFormatDisable, Category("Appearance"), DefaultValue(DefaultTickVisible)]
		[NotifyParentProperty(true)]
        [Description(( "Specifies whether ticks are visible." ))]
        public DefaultBoolean TickVisible {
			get { return GetDefaultBooleanProperty("TickVisible", DefaultTickVisible); }
			set { SetDefaultBooleanProperty("TickVisible", DefaultTickVisible, value); }
		}
		/// <summary>
		/// Gets or sets whether axis minor ticks are shown.
		/// </summary>
		/// 
		/// <value>A <see cref="DevExpress.Utils.DefaultBoolean"/> value that specifies whether axis minor ticks are visible.</value>
		[AutoFormatDisable, Category("Appearance"), DefaultValue(DefaultMinorTickVisible)]
		[NotifyParentProperty(true)]
        [Description(( "Specifies whether minor ticks are visible." ))]
        public DefaultBoolean MinorTickVisible {
			get { return GetDefaultBooleanProperty("MinorTickVisible", DefaultMinorTickVisible); }
			set { SetDefaultBooleanProperty("MinorTickVisible", DefaultMinorTickVisible, value); }
		}
		/// <summary>
		/// Gets or sets whether grid lines are shown.
		/// </summary>
		/// 
		/// <value>A <see cref="DevExpress.Utils.DefaultBoolean"/> value that specifies whether grid lines are visible.</value>
		[AutoFormatDisable, Category("Appearance"), DefaultValue(DefaultGridVisible)]
		[NotifyParentProperty(true)]
        [Description(( "Specifies whether grid lines are visible." ))]
        public DefaultBoolean GridVisible {
			get { return GetDefaultBooleanProperty("GridVisible", DefaultGridVisible); }
			set { SetDefaultBooleanProperty("GridVisible", DefaultGridVisible, value); }
		}
		/// <summary>
		/// Gets or sets whether lines of the minor grid are visible.
		/// </summary>
		/// <value>A <see cref="DevExpress.Utils.DefaultBoolean"/> value that specifies whether lines of the minor grid are visible.</value>
		[AutoFormatDisable, Category("Appearance"), DefaultValue(DefaultMinorGridVisible)]
		[NotifyParentProperty(true)]
        [Description(( "Specifies whether the minor grid is visible." ))]
        public DefaultBoolean MinorGridVisible {
			get { return GetDefaultBooleanProperty("MinorGridVisible", DefaultMinorGridVisible); }
			set { SetDefaultBooleanProperty("MinorGridVisible", DefaultMinorGridVisible, value); }
		}
		/// <summary>
		/// Specifies whether a value margin is enabled for the current axis.
		/// </summary>
		/// <value>
		/// A <i>Boolean</i> value indicating whether a value margin is enabled for the current axis.
		/// The default value is <i>true</i>.
		/// </value>
		[AutoFormatDisable, Category("Appearance"), DefaultValue(true), JsonBasicProperty]
		[NotifyParentProperty(true)]
        [Description(( "Adds an empty space between the axis and the minimum and maximum series points." ))]
		public bool ValueMarginsEnabled {
			get { return GetBoolProperty("ValueMarginsEnabled", true); }
			set { SetBoolProperty("ValueMarginsEnabled", true, value); }
		}
		/// <summary>
		/// Specifies whether the axis line is visible.
		/// </summary>
		/// <value>
		/// A <i>Boolean</i> value that specifies whether the axis line is visible.
		/// The default value is <i>false</i>.
		/// </value>
		[AutoFormatDisable, Category("Misc"), DefaultValue(false), JsonBasicProperty]
		[NotifyParentProperty(true)]
        [Description(( "Specifies whether the axis line is visible." ))]
        public bool Visible {
			get { return GetBoolProperty("Visible", false); }
			set { SetBoolProperty("Visible", false, value); }
		}
		/// <summary>
		/// Gets or sets the margin size between corresponding (min - margin) axis boundary and actual min value of this axis.
		/// </summary>
		/// <value>A <see cref="double">Double</see> value specifying the size of the axis margin.</value>
		[AutoFormatDisable, Category("Appearance"), DefaultValue(null), JsonBasicProperty]
		[NotifyParentProperty(true)]
        [Description("")]
        public double? MinValueMargin {
			get { return GetObjectProperty<double?>("MinValueMargin", null); }
			set {
				SetObjectProperty("MinValueMargin", null, value);
			}
		}

		#endregion

		/// <summary>
		/// Null here makes GetJsonAxisValueType return Auto; derived axes override it to report a
		/// concrete value type.
		/// </summary>
		protected internal virtual Type AxisValueType { get { return null; } }
		/// <summary>
		/// Copies only the scalar axis settings, and only when the source is an axis settings item;
		/// any other item type leaves this one unchanged. The obsolete SetTicksAtUnitBeginning is
		/// not copied.
		/// </summary>
		public override void Assign(CollectionItem source) {
			BootstrapChartCommonAxisSettings settings = source as BootstrapChartCommonAxisSettings;
			if(settings != null) {
				this.DiscreteAxisDivisionMode = settings.DiscreteAxisDivisionMode;
				this.GridVisible = settings.GridVisible;
				this.MinorGridVisible = settings.MinorGridVisible;
				this.Inverted = settings.Inverted;
				// Assigning through the property setters reruns their checks, so a source holding
				// an invalid stored value would throw here.
				this.TickLength = settings.TickLength;
				this.MinorTickLength = settings.MinorTickLength;
				this.TickVisible = settings.TickVisible;
				this.MinorTickVisible = settings.MinorTickVisible;
				this.ValueMarginsEnabled = settings.ValueMarginsEnabled;
				this.Visible = settings.Visible;
				this.Type = settings.Type;
				this.LogarithmBase = settings.LogarithmBase;
				this.MinorTickCount = settings.MinorTickCount;
				this.MinorTickInterval = settings.MinorTickInterval;
				this.MinorTickIntervalUnit = settings.MinorTickIntervalUnit;
				this.TickInterval = settings.TickInterval;
				this.TickIntervalUnit = settings.TickIntervalUnit;
				this.MinValueMargin = settings.MinValueMargin;
				this.MaxValueMargin = settings.MaxValueMargin;
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Grid, minor grid, tick and minor tick are emitted as nested objects, each sub-value
			// paired with its default value.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("grid", new JsonNestedProperties(new List <JsonPropertyInfo>() { 
				   new JsonPropertyInfo("visible", () => GridVisible, DefaultGridVisible),
			})));
			jsonPropertiesInfo.Add(new JsonPropertyInfo("minorGrid", new JsonNestedProperties(new List <JsonPropertyInfo>() { 
				   new JsonPropertyInfo("visible", () => MinorGridVisible, DefaultMinorGridVisible),
			})));
			jsonPropertiesInfo.Add(new JsonPropertyInfo("tick", new JsonNestedProperties(new List <JsonPropertyInfo>() { 
				   new JsonPropertyInfo("visible", () => TickVisible, DefaultTickVisible),
				   new JsonPropertyInfo("length", () => TickLength, DefaultTickLength),
			})));
			jsonPropertiesInfo.Add(new JsonPropertyInfo("minorTick", new JsonNestedProperties(new List <JsonPropertyInfo>() { 
				   new JsonPropertyInfo("visible", () => MinorTickVisible, DefaultMinorTickVisible),
				   new JsonPropertyInfo("length", () => MinorTickLength, DefaultTickLength),
			})));
			// When a time unit is set, tickInterval is written as a nested object keyed by the
			// unit name plus "s" in lower camel case, e.g. TickIntervalUnit = Day and TickInterval
			// = 2 give tickInterval: { days: 2 }; with no unit it is written as the plain number.
			if(TickIntervalUnit == VizTimeInterval.None)
				jsonPropertiesInfo.Add(new JsonPropertyInfo("tickInterval", () => TickInterval, DefaultTickInterval));
			else
				jsonPropertiesInfo.Add(new JsonPropertyInfo("tickInterval", 
					new JsonNestedProperties(new List<JsonPropertyInfo>() { 
						new JsonPropertyInfo(JsonPropertyInfo.ToLowerCamelCase(TickIntervalUnit.ToString()+"s"), () => TickInterval, DefaultTickInterval) 
				})));
			// Same rule as tickInterval, applied to the minor interval and its own unit; the two
			// units are independent, so a major interval in days can sit beside a minor interval
			// without a unit.
			if(MinorTickIntervalUnit == VizTimeInterval.None)
				jsonPropertiesInfo.Add(new JsonPropertyInfo("minorTickInterval", () => MinorTickInterval, DefaultTickInterval));
			else
				jsonPropertiesInfo.Add(new JsonPropertyInfo("minorTickInterval", 
					new JsonNestedProperties(new List<JsonPropertyInfo>() { 
						new JsonPropertyInfo(JsonPropertyInfo.ToLowerCamelCase(MinorTickIntervalUnit.ToString()+"s"), () => MinorTickInterval, DefaultTickInterval)
				})));
		}
		/// <summary>
		/// Maps a CLR type to the client data type: decimal, int and double are numeric, string and
		/// DateTime map to their own kinds, and null or any other type (float, long included) falls
		/// back to Auto.
		/// </summary>
		protected internal ChartDataType GetJsonAxisValueType(Type axisValuetype) {
			if(axisValuetype == typeof(decimal) || axisValuetype == typeof(int) || axisValuetype == typeof(double))
				return ChartDataType.Numeric;
			if(axisValuetype == typeof(string))
				return ChartDataType.String;
			if(axisValuetype == typeof(DateTime))
				return ChartDataType.DateTime;
			return ChartDataType.Auto;
		}
	}
	/// <summary>
	/// Adds nested label, break style and constant line style objects on top of the common axis
	/// settings; these take part in copying and page state.
	/// </summary>
	public class BootstrapChartAxisSettingsBase : BootstrapChartCommonAxisSettings {
		BootstrapChartAxisLabelSettings labelSettings;
		BootstrapAxisBreakStyle breakStyle;
		ConstantLineCommonStyle constantLineStyle;

		public BootstrapChartAxisSettingsBase() {
		}

		#region properties

		/// <summary>
		/// Gets the properties for styling the axis label.
		/// </summary>
		/// <value>A <see cref="BootstrapChartAxisLabelSettings"/> object that contains the axis label settings.</value>
		[AutoFormatEnable]
		[NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		JsonBasicProperty,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Category("Settings")]
		[Description("Provides access to the axis label settings.")]
		public BootstrapChartAxisLabelSettings Label {
			// Created on first access so an axis without label settings allocates nothing; the
			// label gets this axis as its owner.
			get {
				if (labelSettings == null)
					labelSettings = new BootstrapChartAxisLabelSettings(this);
				return labelSettings;
			}
		}
		/// <summary>
		/// Gets the style settings for a constant line.
		/// </summary>
		/// <value>A <see cref="ConstantLineCommonStyle"/> object that contains the style settings for a constant line.</value>
		[AutoFormatEnable,
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		Category("Appearance")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Description("")]
		[JsonBasicProperty]
		public ConstantLineCommonStyle ConstantLineStyle {
			get {
				if (constantLineStyle == null)
					constantLineStyle = new ConstantLineCommonStyle();
				return constantLineStyle;
			}
		}
		/// <summary>
		/// Gets the style settings for the axis break.
		/// </summary>
		/// <value>A <see cref="BootstrapAxisBreakStyle"/> object that contains settings pertaining to the axis break style.</value>
		[AutoFormatEnable,
		NotifyParentProperty(true),
		PersistenceMode(PersistenceMode.InnerProperty),
		JsonBasicProperty,
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Category("Appearance"),
		Description("")]
		public BootstrapAxisBreakStyle BreakStyle {
			get {
				if (breakStyle == null)
					breakStyle = new BootstrapAxisBreakStyle();
				return breakStyle;
			}
		}

		#endregion

		/// <summary>
		/// Base settings are copied first, then the nested objects are assigned in place rather
		/// than replaced, so existing instances and their state tracking are kept.
		/// </summary>
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapChartAxisSettingsBase settings = source as BootstrapChartAxisSettingsBase;
			if(settings != null) {
				// Reading the properties forces lazy creation on both sides, so Assign never works
				// on a null nested object.
				this.Label.Assign(settings.Label);
				this.ConstantLineStyle.Assign(settings.ConstantLineStyle);
				this.BreakStyle.Assign(settings.BreakStyle);
			}
		}

		protected virtual void RefreshValues() { }
		/// <summary>
		/// The nested objects join the base state-managed objects so their changes persist in page
		/// state; accessing them here also creates them.
		/// </summary>
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(),
				Label,
				BreakStyle,
				ConstantLineStyle
			);
		}
	}
}

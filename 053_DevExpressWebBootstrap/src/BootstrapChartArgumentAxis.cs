/*
 * Holds the settings of a chart argument axis and carries them from page markup, through view
 * state, into the chart's JSON options. Every option is read and written through base-class
 * property helpers that take a key and a default value. Changing ArgumentType calls RefreshValues,
 * which converts constant-line values, strip bounds and the min and max values to the new type.
 * This lets markup set ArgumentType before or after the values that depend on it.
 * BootstrapChartAxisBuilder renames the MaxValue and MinValue markup attributes so that their text
 * passes through the string setters, which convert it with ArgumentType. CollectCustomProperties
 * writes argumentType and an aggregationInterval entry whose form depends on
 * AggregationIntervalUnit.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Security.Permissions;
using System.Web;
using System.Web.UI;
using DevExpress.Utils;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
namespace DevExpress.Web.Bootstrap {
    using System.Web.UI.WebControls;
    /// <summary>
    /// The builder rewrites the MaxValue and MinValue attributes before the parser assigns any
    /// properties.
    /// </summary>
    [ControlBuilder(typeof(BootstrapChartAxisBuilder))]
    public class BootstrapChartArgumentAxis: BootstrapChartAxisSettings, IArgumentAxis {
        /// <summary>
        /// Default minimum pixel gap between major ticks; the AxisDivisionFactor setter rejects
        /// zero and negative values.
        /// </summary>
        internal const int DefaultArgumentAxisDivisionFactor = 70;
        internal const UIElementPosition DefaultArgumentAxisPosition = UIElementPosition.Bottom;
        internal const ArgumentAxisHoverMode DefaultHoverMode = ArgumentAxisHoverMode.None;
        internal const VizTimeInterval DefaultAggregationIntervalUnit = VizTimeInterval.None;
        internal const bool WorkdaysOnlyDefaultValue = false;

        /// <summary>
        /// Created on first access through their getters, so callers never see null, and Assign can
        /// fill them in place.
        /// </summary>
        DateTimeCollection singleWorkdays;
        NumericCollection workWeek;
        DateTimeCollection holidays;

        /// <summary>
        /// Initializes a new instance of the BootstrapChartArgumentAxis class.
        /// </summary>
        public BootstrapChartArgumentAxis(){}

        [TypeConverter(typeof(ChartAxisValueTypeTypeConverter))]
        [DefaultValue(typeof(object))]
        [AutoFormatDisable]
        [Category("Misc")]
        [Description("Gets or sets the type of argument values.")]
        [NotifyParentProperty(true)]
        public Type ArgumentType {
            // typeof(object) is the default and means no specific type; in that case RefreshValues
            // leaves MinValue and MaxValue unconverted.
            get { return (Type)GetObjectProperty("ArgumentType", typeof(object)); }
            set {
                SetObjectProperty("ArgumentType", typeof(object), value);
                // Reconverts values already stored under the old type, so the order of attributes
                // in markup does not matter.
                RefreshValues();
            }
        }

        [JsonBasicProperty]
        [Category("Layout")]
        [NotifyParentProperty(true)]
        [Description("Specifies the minimum distance between two neighboring major ticks in pixels. Applies only to the axes of the \"continuous\" and \"logarithmic\" types.")]
        [AutoFormatDisable]
        [DefaultValue(DefaultArgumentAxisDivisionFactor)]
        public int AxisDivisionFactor {
            get { return GetIntProperty("AxisDivisionFactor", DefaultArgumentAxisDivisionFactor); }
            set {
                // Validation runs before storing, so a rejected value leaves the previous setting
                // in place.
                CommonUtils.CheckNegativeOrZeroValue(value, "AxisDivisionFactor");
                SetIntProperty("AxisDivisionFactor", DefaultArgumentAxisDivisionFactor, value);
            }
        }

        [Description("Specifies the order of categories on an axis of the \"discrete\" type.")]
        [JsonBasicProperty]
        [TypeConverter(typeof(StringListConverter))]
        [NotifyParentProperty(true)]
        [Category("Misc")]
        [Localizable(false)]
        [AutoFormatDisable]
        public string[] Categories {
            // The default comes from the virtual GetDefaultCategories, which returns a new empty
            // array on each call.
            get { return GetObjectProperty<string[]>("Categories", GetDefaultCategories()); }
            set {
                // Skips the write when CommonUtils.AreEqualsArrays reports the current and new
                // arrays as equal.
                if (!CommonUtils.AreEqualsArrays(Categories, value)) {
                    SetObjectProperty("Categories", GetDefaultCategories(), value);
                }
            }
        }

        [Category("Appearance")]
        [AutoFormatDisable]
        [JsonBasicProperty]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        [Description("Specifies chart elements to be highlighted when a user points to an axis label.")]
        [DefaultValue(ArgumentAxisHoverMode.None)]
        public ArgumentAxisHoverMode HoverMode {
            get { return (ArgumentAxisHoverMode)GetEnumProperty("HoverMode", DefaultHoverMode); }
            set {
                SetEnumProperty("HoverMode", DefaultHoverMode, value);
            }
        }


        [DefaultValue(DefaultArgumentAxisPosition)]
        [AutoFormatDisable]
        [JsonBasicProperty]
        [Description("Specifies the argument axis position.")]
        [Category("Layout")]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        public override UIElementPosition Position {
            // Redeclared only to change the designer attributes; the base stores the value, and
            // its default comes from the GetDefaultPosition override below.
            get { return base.Position; }
            set { base.Position = value; }
        }

        [Description("Specifies whether to force the argument axis to start and end on ticks.")]
        [JsonBasicProperty]
        [NotifyParentProperty(true)]
        [Category("Behavior")]
        [AutoFormatDisable]
        [DefaultValue(false)]
        public bool EndOnTick {
            get { return GetBoolProperty("EndOnTick", false); }
            set { SetBoolProperty("EndOnTick", false, value); }
        }

        [Category("Settings")]
        [Description("Specifies the length of aggregation intervals in pixels.")]
        [NotifyParentProperty(true)]
        [AutoFormatDisable]
        [DefaultValue(null)]
        [JsonBasicProperty]
        public double?     AggregationGroupWidth {
            // null means unset; the value is then serialized at its default.
            get { return GetObjectProperty<double?>("AggregationGroupWidth", null); }
            set { SetObjectProperty("AggregationGroupWidth", null, value); }
        }

        [NotifyParentProperty(true)]
        [Description("Specifies the length of aggregation intervals in axis units.")]
        [AutoFormatEnable]
        [DefaultValue(null)]
        [Category("Settings")]
        public double?     AggregationInterval {
            // Not marked JsonBasicProperty, because CollectCustomProperties writes it in a form
            // that depends on AggregationIntervalUnit.
            get { return GetObjectProperty<double?>("AggregationInterval", null); }
            set { SetObjectProperty("AggregationInterval", null, value); }
        }

        [DefaultValue(VizTimeInterval.None)]
        [AutoFormatEnable]
        [Description("Specifies the time measurement unit used to calculate aggregation intervals for date-time axes.")]
        [Category("Settings")]
        [NotifyParentProperty(true)]
        public VizTimeInterval AggregationIntervalUnit {
            // None makes aggregationInterval serialize as a plain number; any other unit makes it
            // serialize as a nested or named entry.
            get { return GetEnumProperty<VizTimeInterval>("AggregationIntervalUnit", DefaultAggregationIntervalUnit); }
            set { SetEnumProperty("AggregationIntervalUnit", DefaultAggregationIntervalUnit, value); }
        }

        [DefaultValue(WorkdaysOnlyDefaultValue)]
        [Description("If set to true, leaves only workdays on the axis.")]
        [Category("Settings")]
        [AutoFormatDisable]
        [NotifyParentProperty(true)]
        [JsonBasicProperty]
        public bool WorkdaysOnly {
            get { return GetBoolProperty("WorkdaysOnly", WorkdaysOnlyDefaultValue); }
            set { SetBoolProperty("WorkdaysOnly", WorkdaysOnlyDefaultValue, value); }
        }
        
        [Description("Explicitly specifies particular days to be included in the axis, when BootstrapRangeSelectorScale.WorkdaysOnly is set to true.")]
        [Category("Settings")]
        [DefaultValue(typeof(DateTimeCollection), "")]
        [AutoFormatDisable]
        [NotifyParentProperty(true)]
        [JsonBasicProperty]
        public DateTimeCollection SingleWorkdays {
            get {
                if(singleWorkdays == null) {
                    singleWorkdays = new DateTimeCollection();
                }
                return singleWorkdays;
            }
        }

        [Description("Specifies which days are workdays.")]
        [Category("Settings")]
        [DefaultValue(typeof(NumericCollection), "")]
        [AutoFormatDisable]
        [NotifyParentProperty(true)]
        [JsonBasicProperty]
        public NumericCollection WorkWeek {
            get {
                if(workWeek == null) {
                    workWeek = new NumericCollection();
                }
                return workWeek;
            }
        }

        [Description("Explicitly specifies particular days to be excluded from the axis, when BootstrapRangeSelectorScale.WorkdaysOnly is set to true.")]
        [Category("Settings")]
        [DefaultValue(typeof(DateTimeCollection), "")]
        [AutoFormatDisable]
        [NotifyParentProperty(true)]
        [JsonBasicProperty]
        public DateTimeCollection Holidays {
            get {
                if(holidays == null) {
                    holidays = new DateTimeCollection();
                }
                return holidays;
            }
        }

        [DefaultValue(""), Browsable(false)]
        [NotifyParentProperty(true)]
        [AutoFormatDisable]
        [Localizable(false)]
        public string MaxValueString {
            // Write-only in practice, because the getter always returns an empty string. The
            // property exists as the target that BootstrapChartAxisBuilder redirects the MaxValue
            // attribute to.
            get { return ""; }
            // The text is converted with the ArgumentType current at this moment; if ArgumentType
            // is set later, RefreshValues converts MaxValue again.
            set { MaxValue = CommonUtils.ConvertToType(value, ArgumentType, false); }
        }

        [NotifyParentProperty(true)]
        [DefaultValue(""), Browsable(false)]
        [AutoFormatDisable]
        [Localizable(false)]
        public string MinValueString {
            get { return ""; }
            set { MinValue = CommonUtils.ConvertToType(value, ArgumentType, false); }
        }
        
        /// <summary>
        /// base.Assign copies the shared axis settings first, including MinValue and MaxValue, and
        /// then the argument-axis options are copied.
        /// </summary>
        public override void Assign(CollectionItem source) {
            base.Assign(source);
            var src = source as BootstrapChartArgumentAxis;
            if (src != null) {
                // ArgumentType is assigned first, so its RefreshValues converts the min, max,
                // strip and constant-line values just copied by the base.
                ArgumentType = src.ArgumentType;
                AxisDivisionFactor = src.AxisDivisionFactor;
                HoverMode = src.HoverMode;
                Position = src.Position;
                // Allocates an array of the source's length and fills it with CopyTo two lines
                // below, instead of storing the source's array reference.
                Categories = new string[src.Categories.Length];
                EndOnTick = src.EndOnTick;
                src.Categories.CopyTo(Categories, 0);
                AggregationGroupWidth = src.AggregationGroupWidth;
                AggregationInterval = src.AggregationInterval;
                AggregationIntervalUnit = src.AggregationIntervalUnit;
                // The collections are filled through their own Assign rather than replaced,
                // because the properties are getter-only.
                Holidays.Assign(src.Holidays);
                WorkdaysOnly = src.WorkdaysOnly;
                WorkWeek.Assign(src.WorkWeek);
                SingleWorkdays.Assign(src.SingleWorkdays);
            }
        }

        /// <summary>
        /// The ArgumentType setter calls this. Each stored value that is not null is converted
        /// again to the current ArgumentType.
        /// </summary>
        protected override void RefreshValues() {
            base.RefreshValues();
            foreach(BootstrapChartConstantLine line in ConstantLineCollection) {
                // Lines with no value are skipped, so ConvertValue is only called for lines that
                // have one.
                if(line.Value != null)
                    line.ConvertValue();
            }
            foreach(BootstrapChartStrip strip in StripCollection) {
                if(strip.StartValue != null)
                    strip.ConvertStartValue();
                if(strip.EndValue != null)
                    strip.ConvertEndValue();
            }
            // When ArgumentType is typeof(object), no target type is set, so min and max keep
            // whatever object they hold.
            if(MaxValue != null && ArgumentType != typeof(object)) {
                MaxValue = CommonUtils.ConvertToType(MaxValue, ArgumentType, false);
            }
            if(MinValue != null && ArgumentType != typeof(object)) {
                MinValue = CommonUtils.ConvertToType(MinValue, ArgumentType, false);
            }
        }
        
        #region Json
        public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
            base.CollectCustomProperties(jsonPropertiesInfo);
            // argumentType is computed lazily through GetJsonAxisValueType, with
            // ChartDataType.Auto as its default.
            jsonPropertiesInfo.Add(new JsonPropertyInfo(
                "argumentType",
                () => GetJsonAxisValueType(ArgumentType),
                ChartDataType.Auto
            ));
            // Three forms are possible. Unit None gives a plain number (null by default). A unit
            // plus an interval gives a nested object keyed by the unit name with "s" appended, in
            // lower camel case, holding the interval. A unit with no interval gives just the unit
            // name in lower camel case.
            if (AggregationIntervalUnit ==  DevExpress.Web.Bootstrap.VizTimeInterval.None)
                jsonPropertiesInfo.Add(new JsonPropertyInfo("aggregationInterval", () => AggregationInterval, null));
            else if (AggregationInterval.HasValue) {
                jsonPropertiesInfo.Add(new JsonPropertyInfo(
                    "aggregationInterval",
                    new JsonNestedProperties(new List<JsonPropertyInfo> {
                        new JsonPropertyInfo(JsonPropertyInfo.ToLowerCamelCase(AggregationIntervalUnit.ToString() + "s"), () => AggregationInterval, null)
                    })
                ));
            }
            else {
                jsonPropertiesInfo.Add(new JsonPropertyInfo("aggregationInterval", () => JsonPropertyInfo.ToLowerCamelCase(AggregationIntervalUnit.ToString())));
            }
        }
        #endregion

        /// <summary>
        /// The base axis uses this as the type that axis values are converted to.
        /// </summary>
        protected internal override Type AxisValueType {
            get { return ArgumentType; }
        }

        /// <summary>
        /// Argument axes default to Bottom, while the base default is Left; the base Position
        /// getter and setter both use this as their default.
        /// </summary>
        protected override UIElementPosition GetDefaultPosition() {
            return UIElementPosition.Bottom;
        }

        /// <summary>
        /// Virtual so derived axes can supply other default categories; a new array is returned on
        /// each call.
        /// </summary>
        protected virtual string[] GetDefaultCategories() {
            return new string[] { };
        }
    }
}
namespace DevExpress.Web.Bootstrap.Internal {
    /// <summary>
    /// Builds axis tags in markup. It moves the MaxValue and MinValue attributes to MaxValueString
    /// and MinValueString, whose setters convert the text with ArgumentType.
    /// </summary>
    public class BootstrapChartAxisBuilder: ControlBuilder {
        void InitializeProperties(Type type, IDictionary attribs) {
            // The original key is removed after the move, so the parser does not also assign the
            // raw string to MaxValue.
            object value = attribs["MaxValue"];
            if(value != null) {
                attribs["MaxValueString"] = value;
                attribs.Remove("MaxValue");
            }
            value = attribs["MinValue"];
            if(value != null) {
                attribs["MinValueString"] = value;
                attribs.Remove("MinValue");
            }
        }

        /// <summary>
        /// Attributes are rewritten before base.Init, so the base builder only ever sees the
        /// renamed keys.
        /// </summary>
        public override void Init(TemplateParser parser, ControlBuilder parentBuilder, Type type, string tagName, string id, IDictionary attribs) {
            InitializeProperties(type, attribs);
            base.Init(parser, parentBuilder, type, tagName, id, attribs);
        }
    }
}

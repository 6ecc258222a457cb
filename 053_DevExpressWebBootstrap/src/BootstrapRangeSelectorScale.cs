/*
 * Holds the scale settings of a Bootstrap range selector and turns them into JSON options for the
 * client-side widget. Scalar settings live in the base class's property bag, read and written
 * through typed Get/Set helpers keyed by property name with a default. Nested Label and Marker
 * settings and the date and numeric collections are created lazily on first access. Settings
 * marked JsonBasicProperty are emitted by the base class. CollectCustomProperties adds the rest,
 * and their shape depends on the matching unit property. StartValue and EndValue are converted to
 * ValueType, and changing ValueType reconverts them along with the owning range selector's
 * selection.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Linq;
using System.Web.UI;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// The builder type named here is used by ASP.NET when it parses this object from markup; the
    /// class itself adds no storage beyond lazily created nested objects, and every scalar value
    /// goes through the JsonProperties property bag.
    /// </summary>
    [ControlBuilder(typeof(Internal.BootstrapRangeSelectorScaleBuilder))]
    public class BootstrapRangeSelectorScale : Internal.JsonProperties {
        /// <summary>
        /// A const of type object can only be null, so both bounds default to "not set";
        /// CheckRestrictions and the Convert methods skip their work while a bound is still null.
        /// </summary>
        internal const object DefaultStartValue = null;
        internal const object DefaultEndValue = null;
        internal const int DefaultLogarithmBase = 10;
        internal const int DefaultPlaceholderHeight = 0;
        internal const RangeSelectorScaleType DefaultType = RangeSelectorScaleType.Auto;
        internal const int DefaultMinorTickCount = 0;
        internal const bool DefaultMinorTickVisible = true;
        internal const bool DefaultShowCustomBoundaryTicks = true;
        /// <summary>
        /// Zero is the fallback for MaxRange/MinRange (DefaultRangeInterval) and for both tick
        /// intervals (DefaultTickInterval); the properties repeat it as
        /// DefaultValue(typeof(decimal), "0") because a decimal cannot be passed directly as an
        /// attribute argument.
        /// </summary>
        internal static readonly decimal DefaultTickInterval = 0;
        internal static readonly decimal DefaultRangeInterval = 0;
        /// <summary>
        /// A unit of None makes CollectCustomProperties emit the matching interval as a plain
        /// number instead of an object keyed by unit name.
        /// </summary>
        internal const VizTimeInterval DefaultTickIntervalUnit = VizTimeInterval.None;
        internal const VizTimeInterval DefaultRangeIntervalUnit = VizTimeInterval.None;
        internal const VizTimeInterval DefaultAggregationIntervalUnit = VizTimeInterval.None;
        internal const bool WorkdaysOnlyDefaultValue = false;

        /// <summary>
        /// Backing fields for the lazily created nested objects; they are not stored in the
        /// property bag, so Assign copies them with their own Assign calls, and Label and Marker
        /// join state management through GetStateManagedObjects.
        /// </summary>
        private BootstrapRangeSelectorScaleLabel labelSettings;
        private BootstrapRangeSelectorScaleMarker markerSettings;
        private DateTimeCollection singleWorkdays;
        private NumericCollection workWeek;
        private DateTimeCollection holidays;
        public BootstrapRangeSelectorScale(IPropertiesOwner owner)
            : base(owner) {
        }
        [
        DefaultValue(DefaultStartValue),
        AutoFormatDisable,
        NotifyParentProperty(true),
        TypeConverter(typeof(StringToObjectTypeConverter)),
        JsonBasicProperty,
        Category(CategoryNames.Misc),
        Description("Specifies the start value of the scale.")]
        public virtual object StartValue {
            get { return GetObjectProperty("StartValue", DefaultStartValue); }
            // The incoming value goes through ConvertValueInternal before it is stored, so with
            // ValueType still typeof(object) it is kept as given; if ValueType is set later, its
            // setter reconverts the stored value through RefreshValues.
            set { SetObjectProperty("StartValue", DefaultStartValue, ConvertValueInternal(value)); }
        }
        [
        DefaultValue(DefaultEndValue),
        AutoFormatDisable,
        NotifyParentProperty(true),
        TypeConverter(typeof(StringToObjectTypeConverter)),
        JsonBasicProperty,
        Category(CategoryNames.Misc),
        Description("Specifies the end value of the scale.")]
        public virtual object EndValue {
            get { return GetObjectProperty("EndValue", DefaultEndValue); }
            set { SetObjectProperty("EndValue", DefaultEndValue, ConvertValueInternal(value)); }
        }
        [
        DefaultValue(DefaultRangeIntervalUnit),
        NotifyParentProperty(true),
        AutoFormatDisable,
        Category(CategoryNames.Settings),
        Description("Specifies the measurement unit of the selected range interval."),
        Localizable(false)]
        public VizTimeInterval RangeIntervalUnit {
            // Decides the JSON form of maxRange and minRange in CollectCustomProperties: None
            // gives plain numbers, any other unit wraps each value in an object keyed by the unit
            // name.
            get { return (VizTimeInterval)GetEnumProperty("RangeIntervalUnit", DefaultRangeIntervalUnit); }
            set { SetEnumProperty("RangeIntervalUnit", DefaultRangeIntervalUnit, value); }
        }
        [
        DefaultValue(typeof(decimal), "0"),
        NotifyParentProperty(true),
        AutoFormatDisable,
        Category(CategoryNames.Behavior),
        Description("Specifies the maximum range that can be selected.")
        ]
        public decimal MaxRange {
            // MaxRange carries no JsonBasicProperty; CollectCustomProperties emits it by hand so
            // the unit can shape the output, and a value of 0 counts as "no limit" in
            // CheckRestrictions.
            get { return GetDecimalProperty("MaxRange", DefaultRangeInterval); }
            set {
                // The decimal is cast to double only for CommonUtils.CheckNegativeValue; the
                // stored value stays the original decimal, and because Assign uses this setter the
                // check also runs when settings are copied.
                CommonUtils.CheckNegativeValue((double)value, "MaxRange");
                SetDecimalProperty("MaxRange", DefaultRangeInterval, value);
            }
        }
        [
        DefaultValue(typeof(decimal), "0"),
        NotifyParentProperty(true),
        AutoFormatDisable,
        Category(CategoryNames.Behavior),
        Description("Specifies the maximum range that can be selected.")
        ]
        public decimal MinRange {
            // Shares DefaultRangeInterval (0) with MaxRange; CheckRestrictions compares the two
            // only when both are above zero.
            get { return GetDecimalProperty("MinRange", DefaultRangeInterval); }
            set {
                CommonUtils.CheckNegativeValue((double)value, "MinRange");
                SetDecimalProperty("MinRange", DefaultRangeInterval, value);
            }
        }
        [
        NotifyParentProperty(true),
        AutoFormatEnable,
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        JsonBasicProperty,
        PersistenceMode(PersistenceMode.InnerProperty),
        Category(CategoryNames.Misc),
        Description("Provides access to scale label settings.")
        ]
        public BootstrapRangeSelectorScaleLabel Label {
            get {
                // Created on first read without an owner argument, so a scale that never touches
                // Label keeps the field null until something asks for it.
                if(labelSettings == null) {
                    labelSettings = new BootstrapRangeSelectorScaleLabel();
                }
                return labelSettings;
            }
        }

        [
        AutoFormatEnable,
        PersistenceMode(PersistenceMode.InnerProperty),
        DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
        JsonBasicProperty,
        Category(CategoryNames.Misc),
        NotifyParentProperty(true),
        Description("Provides access to options for the date-time scale's markers.")
        ]
        public BootstrapRangeSelectorScaleMarker Marker {
            get {
                if(markerSettings == null) {
                    markerSettings = new BootstrapRangeSelectorScaleMarker();
                }
                return markerSettings;
            }
        }
        [
        JsonBasicProperty,
        Category(CategoryNames.Misc),
        TypeConverter(typeof(StringListConverter)),
        AutoFormatDisable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Specifies the order in which arguments (categories) are arranged on the scale.")]
        public string[] Categories {
            // The fallback comes from GetDefaultCategories, which returns a fresh empty array on
            // each call, so nothing is shared between reads that hit the default.
            get { return (string[])GetObjectProperty("Categories", GetDefaultCategories()); }
            set {
                // Compares the new array with the current one element-wise through
                // CommonUtils.AreEqualsArrays and stores only when they differ, so assigning an
                // equal copy leaves the bag untouched.
                if(!CommonUtils.AreEqualsArrays(Categories, value))
                    SetObjectProperty("Categories", GetDefaultCategories(), value);
            }
        }
        [
        DefaultValue(DefaultLogarithmBase),
        AutoFormatDisable,
        Category(CategoryNames.Settings),
        NotifyParentProperty(true),
        Description("Specifies the value to be raised to a power when generating ticks for a scale of the logarithmic type."),
        Range(2, int.MaxValue),
        JsonBasicProperty
        ]
        public int LogarithmBase {
            get { return GetIntProperty("LogarithmBase", DefaultLogarithmBase); }
            set { SetIntProperty("LogarithmBase", DefaultLogarithmBase, value); }
        }
        [
        DefaultValue(DefaultTickIntervalUnit),
        AutoFormatDisable,
        NotifyParentProperty(true),
        Category(CategoryNames.Settings),
        Description("Specifies the measurement unit of the interval between major scale ticks."),
        Localizable(false)
        ]
        public VizTimeInterval TickIntervalUnit {
            get { return (VizTimeInterval)GetEnumProperty("TickIntervalUnit", DefaultTickIntervalUnit); }
            // Drives the tickInterval JSON shape in the same way RangeIntervalUnit drives maxRange
            // and minRange.
            set { SetEnumProperty("TickIntervalUnit", DefaultTickIntervalUnit, value); }
        }
        [
        DefaultValue(typeof(decimal), "0"),
        NotifyParentProperty(true),
        AutoFormatDisable,
        Category(CategoryNames.Settings),
        Description("Specifies the interval between major scale ticks.")]
        public decimal TickInterval {
            // Emitted by CollectCustomProperties rather than by JsonBasicProperty, because its
            // JSON form depends on TickIntervalUnit.
            get { return GetDecimalProperty("TickInterval", DefaultTickInterval); }
            set {
                CommonUtils.CheckNegativeValue((double)value, "TickInterval");
                SetDecimalProperty("TickInterval", DefaultTickInterval, value);
            }
        }
        [
        DefaultValue(DefaultMinorTickCount),
        AutoFormatDisable,
        Category(CategoryNames.Settings),
        Description("Specifies how many minor ticks to place between two neighboring major ticks."),
        JsonBasicProperty,
        NotifyParentProperty(true)
        ]
        public int MinorTickCount {
            get { return GetIntProperty("MinorTickCount", DefaultMinorTickCount); }
            set {
                // Applies the same CheckNegativeValue call used for the decimal properties, here
                // on the int directly without a cast.
                CommonUtils.CheckNegativeValue(value, "MinorTickCount");
                SetIntProperty("MinorTickCount", DefaultMinorTickCount, value);
            }
        }
        [
        DefaultValue(DefaultMinorTickVisible),
        AutoFormatDisable,
        NotifyParentProperty(true),
        Category(CategoryNames.Behavior),
        Description("Specifies whether minor ticks are visible.")]
        public bool MinorTickVisible {
            // Not sent at top level; CollectCustomProperties nests it as minorTick.visible.
            get { return GetBoolProperty("MinorTickVisible", DefaultMinorTickVisible); }
            set { SetBoolProperty("MinorTickVisible", DefaultMinorTickVisible, value); }
        }
        [
        DefaultValue(DefaultTickIntervalUnit),
        NotifyParentProperty(true),
        Category(CategoryNames.Settings),
        AutoFormatDisable,
        Localizable(false),
        Description("Specifies the measurement unit of the minor tick interval.")]
        public VizTimeInterval MinorTickIntervalUnit {
            // Reuses DefaultTickIntervalUnit as its default, so both tick units start at None and
            // both intervals start as plain numbers in JSON.
            get { return (VizTimeInterval)GetEnumProperty("MinorTickIntervalUnit", DefaultTickIntervalUnit); }
            set { SetEnumProperty("MinorTickIntervalUnit", DefaultTickIntervalUnit, value); }
        }
        [
        DefaultValue(typeof(decimal), "0"),
        NotifyParentProperty(true),
        Category(CategoryNames.Settings),
        AutoFormatDisable,
        Description("Specifies the interval between minor ticks.")]
        public decimal MinorTickInterval {
            // Serialized by hand as minorTickInterval, shaped by MinorTickIntervalUnit.
            get { return GetDecimalProperty("MinorTickInterval", DefaultTickInterval); }
            set {
                CommonUtils.CheckNegativeValue((double)value, "MinorTickInterval");
                SetDecimalProperty("MinorTickInterval", DefaultTickInterval, value);
            }
        }
        [
        DefaultValue(DefaultPlaceholderHeight),
        AutoFormatDisable,
        NotifyParentProperty(true),
        Category(CategoryNames.Layout),
        Description("Specifies the height of the space reserved for the scale in pixels."),
        JsonBasicProperty]
        public int PlaceholderHeight {
            get { return GetIntProperty("PlaceholderHeight", DefaultPlaceholderHeight); }
            set {
                CommonUtils.CheckNegativeValue(value, "PlaceholderHeight");
                SetIntProperty("PlaceholderHeight", DefaultPlaceholderHeight, value);
            }
        }
        [
        DefaultValue(DefaultType),
        AutoFormatDisable,
        Localizable(false),
        NotifyParentProperty(true),
        Category(CategoryNames.Misc),
        Description("Specifies the type of the scale."),
        JsonBasicProperty]
        public RangeSelectorScaleType Type {
            get { return (RangeSelectorScaleType)GetEnumProperty("Type", DefaultType); }
            set { SetEnumProperty("Type", DefaultType, value); }
        }
        [
        DefaultValue(typeof(object)),
        AutoFormatDisable,
        TypeConverter(typeof(Bootstrap.Internal.RangeSelectorScaleValueTypeTypeConverter)),
        Category(CategoryNames.Misc),
        Description("Gets or sets the type of values."),
        NotifyParentProperty(true)]
        public Type ValueType {
            // typeof(object) is the "no conversion" marker: ConvertValueInternal returns values
            // unchanged and GetJsonValueType answers Auto.
            get { return (Type)GetObjectProperty("ValueType", typeof(object)); }
            set {
                SetObjectProperty("ValueType", typeof(object), value);
                // Runs after the new type is stored so ConvertValueInternal, called inside
                // RefreshValues, already sees it; moving this call before SetObjectProperty would
                // reconvert with the old type.
                RefreshValues();
            }
        }
        [
        DefaultValue(DefaultShowCustomBoundaryTicks),
        Category(CategoryNames.Behavior),
        AutoFormatDisable,
        JsonBasicProperty,
        NotifyParentProperty(true),
        Description("Specifies whether or not to show ticks for the boundary scale values, when neither major ticks nor minor ticks are created for these values.")]
        public bool ShowCustomBoundaryTicks {
            get { return GetBoolProperty("ShowCustomBoundaryTicks", DefaultShowCustomBoundaryTicks); }
            set { SetBoolProperty("ShowCustomBoundaryTicks", DefaultShowCustomBoundaryTicks, value); }
        }
        [
        DefaultValue(""),
        NotifyParentProperty(true),
        AutoFormatEnable,
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to a scale tick element.")]
        public string TickCssClass {
            get { return GetStringProperty("TickCssClass", ""); }
            set { SetStringProperty("TickCssClass", "", value); }
        }
        [
        DefaultValue(""),
        AutoFormatEnable,
        NotifyParentProperty(true),
        Localizable(false),
        Description("Gets or sets the name of a CSS class applied to a minor tick element.")]
        public string MinorTickCssClass {
            get { return GetStringProperty("MinorTickCssClass", ""); }
            set { SetStringProperty("MinorTickCssClass", "", value); }
        }
        #region Code for designer
        [DefaultValue("")]
        [Localizable(false)]
        [AutoFormatDisable]
        [Browsable(false)]
        [NotifyParentProperty(true)]
        public string StartValueString {
            // The getter always returns an empty string; only the setter matters, forwarding the
            // text to StartValue, which converts it according to ValueType.
            get { return ""; }
            set { StartValue = value; }
        }

        [NotifyParentProperty(true)]
        [AutoFormatDisable]
        [Browsable(false)]
        [DefaultValue("")]
        [Localizable(false)]
        public string EndValueString {
            get { return ""; }
            // Same pattern as StartValueString: writes reach EndValue and its conversion, reads
            // always give an empty string.
            set { EndValue = value; }
        }

        #endregion
        [
        DefaultValue(null),
        NotifyParentProperty(true),
        JsonBasicProperty,
        AutoFormatDisable,
        Category(CategoryNames.Settings),
        Description("Specifies the length of aggregation intervals in pixels.")]
        public double? AggregationGroupWidth {
            // Null is both the default and the "not set" state; with a value present it is sent as
            // aggregationGroupWidth through JsonBasicProperty.
            get { return GetObjectProperty<double?>("AggregationGroupWidth", null); }
            set { SetObjectProperty("AggregationGroupWidth", null, value); }
        }
        [
        AutoFormatEnable,
        DefaultValue(null),
        NotifyParentProperty(true),
        Category(CategoryNames.Settings),
        Description("Specifies the length of aggregation intervals in scale units.")]
        public double? AggregationInterval {
            // Not marked JsonBasicProperty; CollectCustomProperties chooses among three JSON forms
            // based on this value and AggregationIntervalUnit.
            get { return GetObjectProperty<double?>("AggregationInterval", null); }
            set { SetObjectProperty("AggregationInterval", null, value); }
        }
        [
        NotifyParentProperty(true),
        AutoFormatEnable,
        DefaultValue(DefaultAggregationIntervalUnit),
        Category(CategoryNames.Settings),
        Description("Specifies the time measurement unit used to calculate aggregation intervals for date-time scales.")]
        public VizTimeInterval AggregationIntervalUnit {
            // Compared against DefaultAggregationIntervalUnit (None) in CollectCustomProperties to
            // pick how aggregationInterval is written.
            get { return GetEnumProperty<VizTimeInterval>("AggregationIntervalUnit", DefaultAggregationIntervalUnit); }
            set { SetEnumProperty("AggregationIntervalUnit", DefaultAggregationIntervalUnit, value); }
        }
        [
        NotifyParentProperty(true),
        JsonBasicProperty,
        DefaultValue(WorkdaysOnlyDefaultValue),
        Description("If set to true, leaves only workdays on the scale."),
        Category(CategoryNames.Settings),
        AutoFormatDisable]
        public bool WorkdaysOnly {
            get { return GetBoolProperty("WorkdaysOnly", WorkdaysOnlyDefaultValue); }
            set { SetBoolProperty("WorkdaysOnly", WorkdaysOnlyDefaultValue, value); }
        }
        [
        AutoFormatDisable,
        NotifyParentProperty(true),
        Category(CategoryNames.Settings),
        JsonBasicProperty,
        Description("Explicitly specifies particular days to be included in the scale when BootstrapRangeSelectorScale.WorkdaysOnly is set to true."),
        DefaultValue(typeof(DateTimeCollection), "")
        ]
        public DateTimeCollection SingleWorkdays {
            get {
                // Each of these collections is created empty on first read; Assign copies into
                // them with their own Assign instead of replacing the instance.
                if(singleWorkdays == null) {
                    singleWorkdays = new DateTimeCollection();
                }
                return singleWorkdays;
            }
        }
        [
        AutoFormatDisable,
        NotifyParentProperty(true),
        JsonBasicProperty,
        Category(CategoryNames.Settings),
        Description("Specifies which days are workdays."),
        DefaultValue(typeof(NumericCollection), "")
        ]
        public NumericCollection WorkWeek {
            get {
                if(workWeek == null) {
                    workWeek = new NumericCollection();
                }
                return workWeek;
            }
        }
        [
        AutoFormatDisable,
        Category(CategoryNames.Settings),
        NotifyParentProperty(true),
        Description("Explicitly specifies particular days to be excluded from the scale, when BootstrapRangeSelectorScale.WorkdaysOnly is set to true."),
        DefaultValue(typeof(DateTimeCollection), ""),
        JsonBasicProperty
        ]
        public DateTimeCollection Holidays {
            get {
                if(holidays == null) {
                    holidays = new DateTimeCollection();
                }
                return holidays;
            }
        }
        protected BootstrapRangeSelector RangeSelector {
            // Uses an as-cast, so it is null whenever the owner is not a BootstrapRangeSelector;
            // RefreshValues checks for that before touching the selection.
            get { return (Owner as BootstrapRangeSelector); }
        }
        public override void Assign(PropertiesBase source) {
            // The base class copies its own state first; the typed copy below runs only when the
            // source is also a BootstrapRangeSelectorScale.
            base.Assign(source);
            BootstrapRangeSelectorScale scale = source as BootstrapRangeSelectorScale;
            if(scale == null)
                return;
            // Every value is copied through the public setters, so negative checks and conversions
            // run again on the target. StartValue and EndValue are copied while the target's old
            // ValueType is still in place; the later ValueType assignment calls RefreshValues, so
            // a source typed DateTime ends with both bounds converted to DateTime on the target.
            StartValue = scale.StartValue;
            EndValue = scale.EndValue;
            RangeIntervalUnit = scale.RangeIntervalUnit;
            MaxRange = scale.MaxRange;
            MinRange = scale.MinRange;
            Label.Assign(scale.Label);
            Marker.Assign(scale.Marker);
            // The array is cloned so the two scales do not share one Categories instance; the
            // setter then skips the store if the clone equals what the target already holds.
            Categories = (string[])scale.Categories.Clone();
            LogarithmBase = scale.LogarithmBase;
            PlaceholderHeight = scale.PlaceholderHeight;
            TickIntervalUnit = scale.TickIntervalUnit;
            TickInterval = scale.TickInterval;
            MinorTickCount = scale.MinorTickCount;
            MinorTickVisible = scale.MinorTickVisible;
            MinorTickIntervalUnit = scale.MinorTickIntervalUnit;
            MinorTickInterval = scale.MinorTickInterval;
            Type = scale.Type;
            ValueType = scale.ValueType;
            ShowCustomBoundaryTicks = scale.ShowCustomBoundaryTicks;
            TickCssClass = scale.TickCssClass;
            MinorTickCssClass = scale.MinorTickCssClass;
            AggregationGroupWidth = scale.AggregationGroupWidth;
            AggregationInterval = scale.AggregationInterval;
            AggregationIntervalUnit = scale.AggregationIntervalUnit;
            Holidays.Assign(scale.Holidays);
            WorkdaysOnly = scale.WorkdaysOnly;
            WorkWeek.Assign(scale.WorkWeek);
            SingleWorkdays.Assign(scale.SingleWorkdays);
        }
        /// <summary>
        /// Adds the options that JsonBasicProperty cannot express. Each value is wrapped in a
        /// lambda, so it is read when the entry is evaluated, not when it is added. For any
        /// interval whose unit is not None, the key inside the nested object is the unit's enum
        /// name with "s" appended, passed through ToLowerCamelCase; for example, MaxRange 5 with a
        /// non-None RangeIntervalUnit becomes maxRange: { &lt;unit key&gt;: 5 }, while with None it
        /// is just maxRange: 5.
        /// </summary>
        public override void CollectCustomProperties(List<Bootstrap.Internal.JsonPropertyInfo> jsonPropertiesInfo) {
            base.CollectCustomProperties(jsonPropertiesInfo);
            if(RangeIntervalUnit == VizTimeInterval.None) {
                jsonPropertiesInfo.Add(new Bootstrap.Internal.JsonPropertyInfo("maxRange", () => MaxRange, DefaultRangeInterval));
                jsonPropertiesInfo.Add(new Bootstrap.Internal.JsonPropertyInfo("minRange", () => MinRange, DefaultRangeInterval));
            }
            else {
                jsonPropertiesInfo.Add(new Internal.JsonPropertyInfo("maxRange",
                    new Internal.JsonNestedProperties(new List<Internal.JsonPropertyInfo> {
                new Internal.JsonPropertyInfo(Internal.JsonPropertyInfo.ToLowerCamelCase(RangeIntervalUnit.ToString()+"s"), () => MaxRange, DefaultRangeInterval)
            })));
                jsonPropertiesInfo.Add(new Internal.JsonPropertyInfo("minRange",
                    new Internal.JsonNestedProperties(new List<Internal.JsonPropertyInfo> {
                new Internal.JsonPropertyInfo(Internal.JsonPropertyInfo.ToLowerCamelCase(RangeIntervalUnit.ToString()+"s"), () => MinRange, DefaultRangeInterval)
            })));
            }
            // Sends the JSON type that GetJsonValueType derives from ValueType, with Auto as the
            // default value.
            jsonPropertiesInfo.Add(new Bootstrap.Internal.JsonPropertyInfo("valueType", () => GetJsonValueType(), RangeSelectorDataType.Auto));
            // MinorTickVisible is nested under minorTick as its visible flag, with true as the
            // default.
            jsonPropertiesInfo.Add(new Bootstrap.Internal.JsonPropertyInfo("minorTick", new Bootstrap.Internal.JsonNestedProperties(new List<Bootstrap.Internal.JsonPropertyInfo> {
                new Bootstrap.Internal.JsonPropertyInfo("visible", () => MinorTickVisible, DefaultMinorTickVisible)
            })));
            if(TickIntervalUnit == VizTimeInterval.None) {
                jsonPropertiesInfo.Add(new Bootstrap.Internal.JsonPropertyInfo("tickInterval", () => TickInterval, DefaultTickInterval));
            }
            else {
                jsonPropertiesInfo.Add(new Internal.JsonPropertyInfo("tickInterval",
                    new Internal.JsonNestedProperties(new List<Internal.JsonPropertyInfo> {
                new Internal.JsonPropertyInfo(Internal.JsonPropertyInfo.ToLowerCamelCase(TickIntervalUnit.ToString()+"s"), () => TickInterval, DefaultTickInterval)
            })));
            }
            if(MinorTickIntervalUnit == VizTimeInterval.None) {
                jsonPropertiesInfo.Add(new Bootstrap.Internal.JsonPropertyInfo("minorTickInterval", () => MinorTickInterval, DefaultTickInterval));
            }
            else {
                jsonPropertiesInfo.Add(new Internal.JsonPropertyInfo("minorTickInterval",
                    new Internal.JsonNestedProperties(new List<Internal.JsonPropertyInfo> {
                new Internal.JsonPropertyInfo(Internal.JsonPropertyInfo.ToLowerCamelCase(MinorTickIntervalUnit.ToString()+"s"), () => MinorTickInterval, DefaultTickInterval)
            })));
            }
            // Three cases: with no unit, aggregationInterval is the plain nullable number; with a
            // unit and a value, it is an object keyed by the pluralized unit name; with a unit but
            // no value, it is the unit name alone, without the "s".
            if(AggregationIntervalUnit == DefaultAggregationIntervalUnit) {
                jsonPropertiesInfo.Add(new Bootstrap.Internal.JsonPropertyInfo("aggregationInterval", () => AggregationInterval, null));
            }
            else {
                if(AggregationInterval.HasValue) {
                    jsonPropertiesInfo.Add(new Internal.JsonPropertyInfo("aggregationInterval",
                        new Internal.JsonNestedProperties(new List<Internal.JsonPropertyInfo> {
                    new Internal.JsonPropertyInfo(Internal.JsonPropertyInfo.ToLowerCamelCase(AggregationIntervalUnit.ToString()+"s"), () => AggregationInterval, null)
                })));
                }
                else {
                    // Uses the two-argument JsonPropertyInfo constructor, passing no default
                    // value, and the unit name is camel-cased without being pluralized.
                    jsonPropertiesInfo.Add(new Internal.JsonPropertyInfo("aggregationInterval", () => Internal.JsonPropertyInfo.ToLowerCamelCase(AggregationIntervalUnit.ToString())));
                }
            }
        }
        protected override IStateManager[] GetStateManagedObjects() {
            // Adds Label and Marker to the base class's state-managed objects, so their state is
            // tracked together with the scale's own.
            return CommonUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), Label, Marker);
        }
        /// <summary>
        /// Validates bounds only when both StartValue and EndValue are set, leaving the order check
        /// to the owning range selector's IsSecureRange. The MinRange/MaxRange check is nested
        /// inside, so it also needs both bounds. Zero means "no limit": MinRange 10 with MaxRange 5
        /// throws, but MinRange 10 with MaxRange 0 passes.
        /// </summary>
        protected internal void CheckRestrictions() {
            if(StartValue != null && EndValue != null) {
                if(!RangeSelector.IsSecureRange(StartValue, EndValue))
                    throw new ArgumentException(String.Format("The {0} property's value should not be greater than to the value of the {1} property.", "SettingsScale.StartValue", "SettingsScale.EndValue"));
                if(MinRange > 0 && MaxRange > 0)
                    if(MinRange > MaxRange)
                        throw new ArgumentException(String.Format("The {0} property's value should not be greater than to the value of the {1} property.", "SettingsScale.MinRange", "SettingsScale.MaxRange"));
            }
        }
        protected internal void ConvertStartValue() {
            // A null bound has nothing to convert and stays null.
            if(StartValue == null) {
                return;
            }
            object obj = ConvertValueInternal(StartValue);
            // Writes back only when conversion produced a value that is not Equal to the stored
            // one, so an already-typed bound causes no extra store; the setter converts once more
            // on the way in.
            if(!StartValue.Equals(obj)) {
                StartValue = obj;
            }
        }
        protected internal void ConvertEndValue() {
            if(EndValue == null) {
                return;
            }
            object obj = ConvertValueInternal(EndValue);
            if(!EndValue.Equals(obj)) {
                EndValue = obj;
            }
        }
        protected internal object ConvertValueInternal(object value) {
            // Conversion is delegated to CommonUtils.GetConvertedArgumentValue with the target
            // type and this class's name; with ValueType still typeof(object) the value is
            // returned unchanged.
            if(ValueType != typeof(object)) {
                return CommonUtils.GetConvertedArgumentValue(value, ValueType, "BootstrapRangeSelectorScale");
            }
            return value;
        }
        protected internal RangeSelectorDataType GetJsonValueType() {
            // Only decimal, int and double count as Numeric; any other type not listed here, such
            // as long or float, falls through to Auto.
            if(ValueType == typeof(decimal) || ValueType == typeof(int) || ValueType == typeof(double))
                return RangeSelectorDataType.Numeric;
            if(ValueType == typeof(string))
                return RangeSelectorDataType.String;
            if(ValueType == typeof(DateTime))
                return RangeSelectorDataType.DateTime;
            return RangeSelectorDataType.Auto;
        }
        protected virtual void RefreshValues() {
            // The scale's own bounds are reconverted first, and then the owner's selection start
            // and end, so every value tied to this scale follows the new ValueType.
            ConvertStartValue();
            ConvertEndValue();
            // Skipped when the owner is not a BootstrapRangeSelector, which leaves only the
            // scale's own bounds converted.
            if(RangeSelector != null) {
                RangeSelector.ConvertSelectionStart();
                RangeSelector.ConvertSelectionEnd();
            }
        }

        /// <summary>
        /// Virtual so a derived scale can supply its own fallback categories; this version returns
        /// a new empty array on each call.
        /// </summary>
        protected virtual string[] GetDefaultCategories() {
            return new string[] { };
        }
        #region Obsolete properties

        [
        Browsable(false),
        DefaultValue(true),
        Category(CategoryNames.Behavior),
        NotifyParentProperty(true),
        AutoFormatDisable,
        EditorBrowsable(EditorBrowsableState.Never),
        Obsolete("This member is not used any longer")]
        public bool SetTicksAtUnitBeginning { get; set; }
        #endregion
    }
}

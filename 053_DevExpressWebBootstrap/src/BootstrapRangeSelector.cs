/*
 * Declares an ASP.NET server control that renders a Bootstrap range selector and keeps its
 * selected range (a start and an end value) in view state. Nested settings objects (background,
 * behavior, slider marker, scale, chart) are created on first access and their state is merged
 * into the control's state management. CollectCustomProperties gathers the indents, the current
 * selection and the CSS classes into the JSON options for the client object. Before rendering, the
 * selection is checked against the scale bounds. On postback, LoadPostData parses the posted
 * "start,end" pair, accepts it only if it fits the scale and range limits, and reports a change so
 * that ValueChanged is raised.
 */
using DevExpress.Utils;
using DevExpress.Utils.Design;
using DevExpress.Web.Bootstrap.Design;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Drawing;
using System.Web.UI;
namespace DevExpress.Web.Bootstrap {
    using System.Drawing.Design;
    using System.Web;
    using System.Web.UI.Design;
    using DevExpress.Web;
    using DevExpress.Web.Rendering;
    using DevExpress.Web.Bootstrap.Internal;
    [DXWebToolboxItem(true)]
    [ToolboxTabName("DX.18.1: Bootstrap Controls")]
    [ToolboxBitmap(typeof(DralaBexBitmapAccess), "Bitmaps256.BootstrapRangeSelector.bmp")]
    [Designer("DevExpress.Web.Bootstrap.Design.BootstrapRangeSelectorDesigner, DevExpress.Web.Bootstrap.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a")]
    [ControlBuilder(typeof(Internal.BootstrapRangeSelectorBuilder))]
    [DXClientDocumentationProviderWeb("BootstrapRangeSelector")]
    [LicenseProvider(typeof(Internal.BootstrapLicenseProvider))]
    public class BootstrapRangeSelector : BootstrapWebClientUIWidgetEx {
        /// <summary>
        /// Prefix of the embedded resource names used for design-time images; combined with
        /// DesignTimeIconName to form DesignTimeIconFullName.
        /// </summary>
        internal const string DesignTimeImagesResourcePath = "DevExpress.Web.Bootstrap.DesignTimeImages.";
        internal const string DesignTimeIconName = "BootstrapRangeSelectorDesignTimeIcon";
        internal const string DesignTimeIconFullName = DesignTimeImagesResourcePath + DesignTimeIconName + ".png";
        /// <summary>
        /// Name of the embedded client script registered in RegisterIncludeScripts.
        /// </summary>
        protected internal const string BSRangeSelectorScriptResourceName = "DevExpress.Web.Bootstrap.Scripts.DevExtreme.RangeSelector.js";

        /// <summary>
        /// A pair with both ends null, meaning no selection on either side.
        /// </summary>
        internal static Tuple<object, object> DefaultValue = Tuple.Create((object)null, (object)null);
        internal const string DefaultDataSourceField = "arg";
        internal const int DefaultIndent = 3;
        /// <summary>
        /// Null defaults mean an unset selection; IsSecureRange treats a null end of a pair as
        /// acceptable.
        /// </summary>
        internal const object DefaultSelectionStart = null;
        internal const object DefaultSelectionEnd = null;

        /// <summary>
        /// Static key for the ValueChanged handler in the control's Events list; its identity is
        /// what matters, not its value.
        /// </summary>
        private static readonly object EventValueChanged = new object();
        /// <summary>
        /// The settings fields start null and are created by their property getters, so reading a
        /// property is enough to create and attach the object.
        /// </summary>
        private BootstrapRangeSelectorBehaviorSettings behaviorSettings;
        private BootstrapRangeSelectorSliderMarker sliderMarkerSettings;
        private BootstrapRangeSelectorBackgroundSettings backgroundSettings;
        private BootstrapRangeSelectorScale scaleSettings;
        private BootstrapRangeSelectorChart chartSettings;
        /// <summary>
        /// The license is validated on every construction, before any property is used.
        /// </summary>
        public BootstrapRangeSelector() {
            LicenseUtils.ValidateLicense(typeof(BootstrapRangeSelector));
        }

        protected override Type GetLicenseType() {
            return typeof(BootstrapRangeSelector);
        }
        [NotifyParentProperty(true)]
        [DefaultValue(DefaultSelectionStart)]
        [Category("Misc")]
        [Description("Gets or sets the selection start value.")]
        [TypeConverter(typeof(StringToObjectTypeConverter))]
        [AutoFormatDisable]
        public virtual object SelectionStart {
            // Stored in the view-state-backed property bag; an unset value reads as null.
            get { return GetObjectProperty("SelectionStart", DefaultSelectionStart); }
            // The incoming value is converted to SettingsScale.ValueType before storing, so a
            // string from markup becomes a typed value when the scale has a concrete value type.
            set { SetObjectProperty("SelectionStart", DefaultSelectionStart, ConvertTrackValueInternal(value, "Start")); }
        }
        [Category("Misc")]
        [TypeConverter(typeof(StringToObjectTypeConverter))]
        [Description("Gets or sets the selection end value.")]
        [DefaultValue(DefaultSelectionEnd)]
        [NotifyParentProperty(true)]
        [AutoFormatDisable]
        public virtual object SelectionEnd {
            // Mirrors SelectionStart: reads from the property bag, with null as the default.
            get { return GetObjectProperty("SelectionEnd", DefaultSelectionEnd); }
            // Converted with "End" as the track name, so a conversion error names SelectionEnd.
            set { SetObjectProperty("SelectionEnd", DefaultSelectionEnd, ConvertTrackValueInternal(value, "End")); }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        [TypeConverter(typeof(StringToObjectTypeConverter))]
        [AutoFormatDisable]
        public virtual Tuple<object, object> Value {
            // Builds a new tuple on each read, so changing the returned tuple does not change the
            // control.
            get {
                return Tuple.Create(SelectionStart, SelectionEnd);
            }
            set {
                // Both items are converted to the scale's value type first. Each assignment below
                // then runs the SelectionStart or SelectionEnd setter, which converts again; a
                // value of the right type is expected to pass through that second step unchanged.
                var valueInternal = ConvertValueInternal(value);
                SelectionStart = valueInternal.Item1;
                SelectionEnd = valueInternal.Item2;
            }
        }
        [AutoFormatEnable]
        [Description("Provides access to the range selector's background settings.")]
        [Category("Appearance")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [JsonBasicProperty("background")]
        public BootstrapRangeSelectorBackgroundSettings SettingsBackground {
            get {
                // Created lazily with this control as owner; GetStateManagedObjects also reads
                // this property, which forces creation.
                if(backgroundSettings == null)
                    backgroundSettings = new BootstrapRangeSelectorBackgroundSettings(this);
                return backgroundSettings;
            }
        }
        [Description("Provides access to CSS classes applied to visual elements of the Range Selector control.")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Category("Appearance")]
        [AutoFormatEnable]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        public new BootstrapRangeSelectorCssClasses CssClasses {
            // The base property holds the object built by GetCssClasses, so the cast always finds
            // a BootstrapRangeSelectorCssClasses.
            get { return (BootstrapRangeSelectorCssClasses)base.CssClasses; }
        }
        [AutoFormatEnable]
        [Description("Provides access to the BootstrapRangeSelector's behavior settings.")]
        [Category("Behavior")]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [JsonBasicProperty("behavior")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        public BootstrapRangeSelectorBehaviorSettings SettingsBehavior {
            get {
                if(behaviorSettings == null)
                    behaviorSettings = new BootstrapRangeSelectorBehaviorSettings(this);
                return behaviorSettings;
            }
        }
        [TypeConverter("System.Web.UI.Design.DataSourceViewSchemaConverter")]
        [Description("Specifies a source field that provides data for the scale.")]
        [Category("Data")]
        [DefaultValue(DefaultDataSourceField)]
        [Localizable(false)]
        [AutoFormatDisable]
        [JsonBasicProperty]
        public string DataSourceField {
            // Defaults to "arg" when unset.
            get { return GetStringProperty("DataSourceField", DefaultDataSourceField); }
            set {
                // After storing, LayoutChanged is called so the layout is rebuilt with the new
                // field.
                SetStringProperty("DataSourceField", DefaultDataSourceField, value);
                LayoutChanged();
            }
        }
        [DefaultValue(DefaultIndent)]
        [Description("Specifies the distance between the control's container left edge and the range selector's scale.")]
        [Category("Layout")]
        [AutoFormatDisable]
        public int LeftIndent {
            // Written to the JSON options as indent.left by CollectCustomProperties.
            get { return GetIntProperty("LeftIndent", DefaultIndent); }
            set {
                // The value is checked with CommonUtils.CheckNegativeValue before storing, so only
                // zero or positive indents are meant to be stored.
                CommonUtils.CheckNegativeValue(value, "LeftIndent");
                SetIntProperty("LeftIndent", DefaultIndent, value);
            }
        }
        [DefaultValue(DefaultIndent)]
        [Description("Specifies the distance between the range selector's scale and the control's container right edge.")]
        [Category("Layout")]
        [AutoFormatDisable]
        public int RightIndent {
            // Written to the JSON options as indent.right.
            get { return GetIntProperty("RightIndent", DefaultIndent); }
            set {
                // Same check as LeftIndent, reported under the name RightIndent.
                CommonUtils.CheckNegativeValue(value, "RightIndent");
                SetIntProperty("RightIndent", DefaultIndent, value);
            }
        }
        [Description("Provides access to settings related to the Range Selector's slider marker.")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Category("Settings")]
        [AutoFormatEnable]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [JsonBasicProperty("sliderMarker")]
        public BootstrapRangeSelectorSliderMarker SettingsSliderMarker {
            get {
                // Lazily created; its polygon and text CSS classes are added to the client
                // cssClasses in CollectCustomProperties.
                if(sliderMarkerSettings == null)
                    sliderMarkerSettings = new BootstrapRangeSelectorSliderMarker(this);
                return sliderMarkerSettings;
            }
        }
        [Category("Settings")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Description("Provides access to the Range Selector scale settings.")]
        [AutoFormatEnable]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [JsonBasicProperty("scale")]
        public BootstrapRangeSelectorScale SettingsScale {
            get {
                // Lazily created; ValueType, StartValue, EndValue, MinRange, MaxRange and
                // RangeIntervalUnit from this object drive the conversion and validation below.
                if(scaleSettings == null)
                    scaleSettings = new BootstrapRangeSelectorScale(this);
                return scaleSettings;
            }
        }
        [Category("Settings")]
        [JsonBasicProperty]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [Description("Provides access to a chart displayed as the range selector's background.")]
        [AutoFormatEnable]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        public BootstrapRangeSelectorChart Chart {
            get {
                // Lazily created; its series collection supplies the series CSS classes sent to
                // the client.
                if(chartSettings == null)
                    chartSettings = new BootstrapRangeSelectorChart(this);
                return chartSettings;
            }
        }
        [Description("Occurs once the selected range is changed.")]
        [Category("Action")]
        public event EventHandler ValueChanged {
            // Handlers go into the component's Events list under EventValueChanged, and
            // OnValueChanged reads them back from there.
            add { Events.AddHandler(EventValueChanged, value); }
            remove { Events.RemoveHandler(EventValueChanged, value); }
        }
        [Localizable(false)]
        [Description("Specifies the name of a client-side instance of the BootstrapRangeSelector.")]
        [Category("Client-Side")]
        [DefaultValue("")]
        [AutoFormatDisable]
        public string ClientInstanceName {
            // Forwards to the base ClientInstanceNameInternal storage.
            get { return ClientInstanceNameInternal; }
            set { ClientInstanceNameInternal = value; }
        }
        [Category("Client-Side")]
        [Description("Gets an object that lists the client-side events specific to the BootstrapRangeSelector.")]
        [AutoFormatDisable]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [PersistenceMode(PersistenceMode.InnerProperty)]
        [MergableProperty(false)]
        public new BootstrapRangeSelectorClientSideEvents ClientSideEvents {
            // The base returns the object built by CreateClientSideEvents, so the cast matches.
            get { return (BootstrapRangeSelectorClientSideEvents)base.ClientSideEventsInternal; }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override VizPalette Palette {
            // Palette, PaletteExtensionMode and CustomPalette pass straight to the base and are
            // hidden from the designer, the property grid and IntelliSense.
            get { return base.Palette; }
            set { base.Palette = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override PaletteExtensionMode PaletteExtensionMode {
            get { return base.PaletteExtensionMode; }
            set { base.PaletteExtensionMode = value; }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Color[] CustomPalette {
            get { return base.CustomPalette; }
            set { base.CustomPalette = value; }
        }

        [Localizable(false)]
        [DefaultValue("")]
        [NotifyParentProperty(true)]
        [AutoFormatDisable]
        [Browsable(false)]
        public string SelectionStartString {
            // Reading gives an empty string; only the setter has an effect.
            get { return string.Empty; }
            // Assigning a string goes through the SelectionStart setter, which converts it to the
            // scale's value type.
            set { SelectionStart = value; }
        }
        [Browsable(false)]
        [DefaultValue("")]
        [Localizable(false)]
        [NotifyParentProperty(true)]
        [AutoFormatDisable]
        public string SelectionEndString {
            get { return string.Empty; }
            // Same as SelectionStartString, for SelectionEnd.
            set { SelectionEnd = value; }
        }

        public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
            // Base properties are collected first; the lookup of "cssClasses" below depends on the
            // base having added that entry.
            base.CollectCustomProperties(jsonPropertiesInfo);
            // Produces a nested indent object with left and right, each with default 3.
            jsonPropertiesInfo.Add(new JsonPropertyInfo("indent", new JsonNestedProperties(new List<JsonPropertyInfo> {
                new JsonPropertyInfo("left", () => LeftIndent, DefaultIndent),
                new JsonPropertyInfo("right", () => RightIndent, DefaultIndent)
            })));
            // The selection is sent as a two-element array; a null item stands for an unset side.
            jsonPropertiesInfo.Add(new JsonPropertyInfo("value", () => new object[] { SelectionStart, SelectionEnd}));
            // Find returns the first entry named "cssClasses"; its nested list is extended in
            // place, so the extra classes appear inside that object.
            var cssClassesProperty = jsonPropertiesInfo.Find(p => p.Name == "cssClasses");
            // Each entry is a delegate, so the class names are read when the JSON is written, not
            // when this method runs.
            cssClassesProperty.NestedProperties.PropertiesInfo.AddRange(new List<JsonPropertyInfo> {
                new JsonPropertyInfo("shutter", () => CssClasses.GetCssClassForRender("Shutter"), ""),
                new JsonPropertyInfo("sliderHandle", () => CssClasses.GetCssClassForRender("SliderHandle"), ""),
                new JsonPropertyInfo("selectedRange", () => CssClasses.GetCssClassForRender("SelectedRange"), ""),
                new JsonPropertyInfo("background", () => SettingsBackground.CssClass,""),
                new JsonPropertyInfo("sliderMarkerPolygon", () => SettingsSliderMarker.PolygonCssClass,""),
                new JsonPropertyInfo("sliderMarkerText", () => SettingsSliderMarker.TextCssClass,""),
                new JsonPropertyInfo("scaleTick", () => SettingsScale.TickCssClass,""),
                new JsonPropertyInfo("scaleMinorTick", () => SettingsScale.MinorTickCssClass,""),
                new JsonPropertyInfo("scaleLabel", () => SettingsScale.Label.CssClass,""),
                new JsonPropertyInfo("seriesElements", () => Chart.SeriesCollection.GetCustomizedCssClasses()),
                new JsonPropertyInfo("seriesLabelTexts", () => Chart.SeriesCollection.CombineLabelCssClasses(Chart.SettingsCommonSeries.Label.TextCssClass, (s) => s.TextCssClass )),
                new JsonPropertyInfo("seriesLabelRects", () => Chart.SeriesCollection.CombineLabelCssClasses(Chart.SettingsCommonSeries.Label.RectCssClass, (s) => s.RectCssClass )),
                new JsonPropertyInfo("seriesLabelConnectors", () => Chart.SeriesCollection.CombineLabelCssClasses(Chart.SettingsCommonSeries.Label.ConnectorCssClass, (s) => s.ConnectorCssClass )),
                new JsonPropertyInfo("seriesErrorBars", () => Chart.SeriesCollection.GetCustomizedValueErrorBarsCssClasses())
            });
        }

        protected internal Tuple<object, object> ConvertValueInternal(Tuple<object, object> value) {
            // When ValueType is object, no conversion is done and the pair is returned as given.
            if(SettingsScale.ValueType != typeof(object))
                return Tuple.Create(
                    CommonUtils.GetConvertedArgumentValue(value.Item1, SettingsScale.ValueType, "Value", true),
                    CommonUtils.GetConvertedArgumentValue(value.Item2, SettingsScale.ValueType, "Value", true)
                );
            return value;
        }
        protected internal void ConvertSelectionStart() {
            // Nothing is done for an unset start.
            if(SelectionStart == null)
                return;
            // Re-converts a stored start, which is useful after SettingsScale.ValueType has
            // changed since the value was set.
            var convertedValue = ConvertTrackValueInternal(SelectionStart, "Start");
            // The value is assigned again only when conversion produced a different value.
            if(!SelectionStart.Equals(convertedValue))
                SelectionStart = convertedValue;
        }
        protected internal void ConvertSelectionEnd() {
            // Same as ConvertSelectionStart, for the end value.
            if(SelectionEnd == null)
                return;
            var convertedValue = ConvertTrackValueInternal(SelectionEnd, "End");
            if(!SelectionEnd.Equals(convertedValue))
                SelectionEnd = convertedValue;
        }
        protected internal object ConvertTrackValueInternal(object value, string trackName) {
            // The property name used in conversion errors is built from the track name, for
            // example "Start" gives "SelectionStart".
            if(SettingsScale.ValueType != typeof(object))
                return CommonUtils.GetConvertedArgumentValue(value, SettingsScale.ValueType, string.Format("Selection{0}", trackName), true);
            return value;
        }
        protected override BootstrapUIWidgetCssClasses GetCssClasses() {
            // Supplies the typed CSS class container that the CssClasses property casts.
            return new BootstrapRangeSelectorCssClasses(this);
        }
        protected override IStateManager[] GetStateManagedObjects() {
            // Reading each settings property here creates it if needed, so all nested settings
            // take part in view-state tracking, saving and loading together with the base objects.
            return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), SettingsBackground, SettingsBehavior, SettingsSliderMarker, SettingsScale, Chart);
        }
        protected internal override bool AreNecessaryPropertiesSet() { 
            // Rendering is allowed when the base requirements are met, or when the scale has both
            // a start and an end value.
            return base.AreNecessaryPropertiesSet() || (SettingsScale.StartValue != null && SettingsScale.EndValue != null);
        }
        protected override void CreateControlHierarchy() {
            // The inner render control is added only outside design mode.
            base.CreateControlHierarchy();
            if(!DesignMode)
                Controls.Add(new BootstrapRangeSelectorControl(this));
        }
        protected override void RegisterIncludeScripts() {
            base.RegisterIncludeScripts();
            // After the base scripts, the range selector client script is registered from this
            // assembly's resources.
            RegisterIncludeScript(typeof(BootstrapRangeSelector), BSRangeSelectorScriptResourceName);
        }
        protected override void EnsurePreRender() {
            // Validation runs before the base pre-render, so bad selections throw
            // ArgumentException before output is produced; the designer skips it.
            if(!DesignMode)
                ValidateProperties();
            base.EnsurePreRender();
        }
        protected internal void ValidateProperties() {
            // The scale's own restrictions are checked first, then the selection against the
            // scale.
            SettingsScale.CheckRestrictions();
            CheckRestrictions();
        }
        protected override bool LoadPostData(NameValueCollection postCollection) {
            // A disabled control ignores posted data and reports no change.
            if(IsEnabled()) {
                // The old values are saved so the method can tell whether the post changed
                // anything.
                object oldSelectionStart = SelectionStart;
                object oldSelectionEnd = SelectionEnd;
                object[] postBackValue = GetPostBackValue(UniqueID, postCollection);
                // The posted pair is applied only if it is ordered, lies within the scale bounds
                // and meets the min and max range; otherwise the stored selection is kept and
                // false is returned.
                if(IsValueSecure(postBackValue[0], postBackValue[1])) {
                    SelectionStart = postBackValue[0];
                    SelectionEnd = postBackValue[1];
                    // Returns true if either side differs from before. In ASP.NET postback data
                    // handling, true leads to RaisePostDataChangedEvent and so to ValueChanged.
                    return !(CommonUtils.AreEqual(oldSelectionStart, SelectionStart, true) &&
                        CommonUtils.AreEqual(oldSelectionEnd, SelectionEnd, true));
                }
            }
            return false;
        }
        protected virtual object[] GetPostBackValue(string controlName, NameValueCollection postCollection) {
            // An empty or missing post value gives a pair of nulls.
            object[] value = new object[] { null, null };
            string val = postCollection[controlName];
            if(!string.IsNullOrEmpty(val)) {
                // The posted value is "start,end", split at commas; for example "10,25" gives "10"
                // and "25".
                string[] vals = val.Split(',');
                // With a concrete scale value type, each part is converted to that type. With
                // object, the raw string parts are used as they are.
                if(SettingsScale.ValueType != typeof(object)) {
                    value[0] = CommonUtils.GetConvertedArgumentValue(vals[0],
                        SettingsScale.ValueType, "SelectionStart", true);
                    value[1] = CommonUtils.GetConvertedArgumentValue(vals[1],
                        SettingsScale.ValueType, "SelectionEnd", true);
                } else value = vals;
            }
            return value;
        }
        protected virtual bool IsValueSecure(object selectionStart, object selectionEnd) {
            // All three ordering checks must pass: start not after end, scale start not after
            // selection start, and selection end not after scale end. A null on either side of a
            // check counts as passing.
            bool result = IsSecureRange(selectionStart, selectionEnd) &&
                IsSecureRange(SettingsScale.StartValue, selectionStart) &&
                IsSecureRange(selectionEnd, SettingsScale.EndValue);
            // The length limits apply only when both ends are set.
            if(selectionStart != null && selectionEnd != null) {
                var dataType = SettingsScale.GetJsonValueType();
                if(dataType == RangeSelectorDataType.Numeric) {
                    // Example: start 10 and end 25 give a range of 15; with MinRange 20 the check
                    // 20 <= 15 fails and the post is rejected.
                    double selectionRange = Convert.ToDouble(selectionEnd) - Convert.ToDouble(selectionStart);
                    // A MinRange or MaxRange of zero or less means no limit on that side.
                    if(SettingsScale.MinRange > 0)
                        result &= Convert.ToDouble(SettingsScale.MinRange) <= selectionRange;
                    if(SettingsScale.MaxRange > 0)
                        result &= selectionRange <= Convert.ToDouble(SettingsScale.MaxRange);
                } else if(dataType == RangeSelectorDataType.DateTime) {
                    // For dates, the span is measured in RangeIntervalUnit by
                    // IsComplyRestrictionsDateTimeRange; the last argument selects the max-range
                    // check.
                    if(SettingsScale.MinRange > 0)
                        result &= IsComplyRestrictionsDateTimeRange((double)SettingsScale.MinRange,
                            SettingsScale.RangeIntervalUnit, (DateTime)selectionStart, (DateTime)selectionEnd, false);
                    if(SettingsScale.MaxRange > 0)
                        result &= IsComplyRestrictionsDateTimeRange((double)SettingsScale.MaxRange,
                            SettingsScale.RangeIntervalUnit, (DateTime)selectionStart, (DateTime)selectionEnd, true);
                }
            }
            return result;
        }
        protected virtual void CheckRestrictions() {
            // Unlike IsValueSecure, this runs on stored values and throws on the first order
            // violation found, instead of returning false.
            if(!IsSecureRange(SelectionStart, SelectionEnd))
                throw new ArgumentException(string.Format("The {0} property's value should not be greater than to the value of the {1} property.",
                    "SelectionStart", "SelectionEnd"));
            if(!IsSecureRange(SettingsScale.StartValue, SelectionStart))
                throw new ArgumentException(string.Format("The {0} property's value should not be greater than to the value of the {1} property.",
                    "SettingsScale.StartValue", "SelectionStart"));
            if(!IsSecureRange(SelectionEnd, SettingsScale.EndValue))
                throw new ArgumentException(string.Format("The {0} property's value should not be greater than to the value of the {1} property.",
                    "SelectionEnd", "SettingsScale.EndValue"));
        }
        protected internal virtual bool IsSecureRange(object start, object end) {
            // A missing end on either side is never treated as a violation.
            if(start == null || end == null)
                return true;
            bool secure = false;
            // Numeric values are compared as doubles and DateTime values as DateTime, so start 5
            // and end 3 give false. Any other data type always passes.
            if(SettingsScale.GetJsonValueType() == RangeSelectorDataType.Numeric)
                secure = Convert.ToDouble(end) >= Convert.ToDouble(start);
            else if(SettingsScale.GetJsonValueType() == RangeSelectorDataType.DateTime)
                secure = Convert.ToDateTime(end) >= Convert.ToDateTime(start);
            else
                secure = true;
            return secure;
        }
        protected override void RaisePostDataChangedEvent() {
            // Called by the framework after LoadPostData returns true.
            RaiseValueChanged();
        }
        protected virtual void RaiseValueChanged() {
            OnValueChanged(EventArgs.Empty);
        }
        protected void OnValueChanged(EventArgs e) {
            // Reads the handler stored under the static key; with no handlers nothing is raised.
            EventHandler eh = Events[EventValueChanged] as EventHandler;
            if(eh != null)
                eh(this, e);
        }
        protected override ClientSideEventsBase CreateClientSideEvents() {
            return new BootstrapRangeSelectorClientSideEvents();
        }
        protected override string GetClientObjectClassName() {
            // Client script class that the control is created as in the browser.
            return "dx.BootstrapClientRangeSelector";
        }
        protected virtual bool IsComplyRestrictionsDateTimeRange(double range, VizTimeInterval unit, DateTime start, DateTime end, bool isMaxRange) {
            // The TimeSpan is used by the time-based units; Month, Quarter and Year work from
            // calendar fields instead.
            TimeSpan span = end - start;
            double totalRange = 0;
            switch(unit) {
                case VizTimeInterval.Month:
                    // Counts calendar months and ignores days. Example: month 11 of one year to
                    // month 2 of the next gives 11 - 2 + 12 * (-1) = -3, so 3 months.
                    totalRange = Math.Abs(start.Month - end.Month + 12 * (start.Year - end.Year));
                    break;
                case VizTimeInterval.Quarter:
                    // The month count is divided by 3 to get quarters; the division is done on
                    // integers, so 5 months gives 1.
                    totalRange = Math.Abs(start.Month - end.Month + 12 * (start.Year - end.Year)) / 3;
                    break;
                case VizTimeInterval.Year:
                    // Only the year numbers are compared, so any two dates in consecutive years
                    // count as 1.
                    totalRange = end.Year - start.Year;
                    break;
                case VizTimeInterval.Millisecond:
                    totalRange = span.TotalMilliseconds;
                    break;
                case VizTimeInterval.Second:
                    totalRange = span.TotalSeconds;
                    break;
                case VizTimeInterval.Minute:
                    totalRange = span.TotalMinutes;
                    break;
                case VizTimeInterval.Hour:
                    totalRange = span.TotalHours;
                    break;
                case VizTimeInterval.Day:
                    totalRange = span.TotalDays;
                    break;
                case VizTimeInterval.Week:
                    // Weeks are fractional, for example 10 days gives about 1.43.
                    totalRange = span.TotalDays / 7;
                    break;
                default:
                    // Any other unit is measured in days.
                    totalRange = span.TotalDays;
                    break;
            }
            // For the minimum the measured span must be at least the limit; for the maximum it
            // must not exceed it. Equal values pass both checks.
            if(!isMaxRange)
                return totalRange >= range;
            else
                return totalRange <= range;
        }
    }
}

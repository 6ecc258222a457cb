/*
 * Exposes the settings of a CircularAxisY2D chart axis as strongly typed properties on a style
 * object. Every setting appears as a pair. One is a typed property that reads through GetValue and
 * writes through SetValue. The other is a _Source companion that takes a MarkupExtension and goes
 * through GetSource_ and SetSource. Both members of a pair use the same CircularAxisY2D dependency
 * property field as their key. No member declares a backing field, so all stored values live in
 * the AxisBaseStyle machinery these calls inherit, and GetTargetType names the element type the
 * style is for.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    /// <summary>
    /// Declares no fields or constructors, so construction and every stored entry come from
    /// AxisBaseStyle. Each accessor here is a thin pass-through to the inherited GetValue,
    /// SetValue, GetSource_ and SetSource.
    /// </summary>
    public class CircularAxisY2DStyle : AxisBaseStyle {
        #region Type Properties
        
        /// <summary>
        /// Overrides the inherited hook that reports which element type the style targets. The same
        /// CircularAxisY2D type is also passed explicitly to every GetValue call below, so a change
        /// of target has to be made in both places to stay consistent.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(CircularAxisY2D);
        }
        #endregion
        #region Public Properties
        
        /// <summary>
        /// The description attribute ties this member to the Brush property of CircularAxisY2D, and
        /// Category groups it under Brushes in a property grid. The getter hands BrushProperty and
        /// the owner type to GetValue&lt;Brush&gt;, so the result is whatever the base resolves for
        /// that key, returned as a Brush.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "Brush")]
        [System.ComponentModel.Category("Brushes")]
        public System.Windows.Media.Brush Brush {
            // Every typed getter in the class has this call shape: the dependency property key,
            // the result type as the generic argument, and the owner type. Only the key and the
            // type argument differ from member to member.
            get { return GetValue<System.Windows.Media.Brush>(CircularAxisY2D.BrushProperty, typeof(CircularAxisY2D)); }
            // SetValue receives only the key and the value, without the owner type the getter
            // supplies. The accessor itself performs no conversion or validation before passing
            // the value on.
            set { SetValue(CircularAxisY2D.BrushProperty, value); }
        }
        /// <summary>
        /// Companion of Brush for values that come from a markup extension, such as a binding or a
        /// resource reference. It writes to the same BrushProperty key through SetSource. Brush and
        /// Brush_Source are therefore two ways of filling one style entry, not two separate
        /// settings.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "Brush")]
        [System.ComponentModel.Category("Brushes")]
        public System.Windows.Markup.MarkupExtension Brush_Source {
            get {
                return GetSource_(CircularAxisY2D.BrushProperty);
            }
            set {
                SetSource(CircularAxisY2D.BrushProperty, value);
            }
        }
        /// <summary>
        /// Obsolete is applied with its error flag set to false, so code that still uses this
        /// member compiles with a warning rather than failing. Browsable(false) hides it from
        /// property grids and EditorBrowsable Never keeps it out of IntelliSense. The getter and
        /// setter still read and write DateTimeGridAlignmentProperty exactly as the current members
        /// do.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "DateTimeGridAlignment")]
        [System.Obsolete("The DateTimeGridAlignment property is now obsolete. Use the GridAlignment property of the ContinuousDateTimeScaleOptions or ManualDateTimeScaleOptions object assigned to the DateTimeScaleOptions property instead of the DateTimeGridAlignment property.", false)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public DateTimeMeasurementUnit DateTimeGridAlignment {
            get { return GetValue<DateTimeMeasurementUnit>(CircularAxisY2D.DateTimeGridAlignmentProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.DateTimeGridAlignmentProperty, value); }
        }
        /// <summary>
        /// Carries the same Obsolete and hiding attributes as its typed partner. Both routes to
        /// DateTimeGridAlignmentProperty therefore stay usable from existing markup while not being
        /// offered in designers or completion lists.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "DateTimeGridAlignment")]
        [System.Obsolete("The DateTimeGridAlignment property is now obsolete. Use the GridAlignment property of the ContinuousDateTimeScaleOptions or ManualDateTimeScaleOptions object assigned to the DateTimeScaleOptions property instead of the DateTimeGridAlignment property.", false)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension DateTimeGridAlignment_Source {
            get {
                return GetSource_(CircularAxisY2D.DateTimeGridAlignmentProperty);
            }
            set {
                SetSource(CircularAxisY2D.DateTimeGridAlignmentProperty, value);
            }
        }
        /// <summary>
        /// Shares the DateTimeMeasurementUnit type with DateTimeGridAlignment but uses its own key,
        /// DateTimeMeasureUnitProperty. Setting one of the two in a style leaves the other entry
        /// unset.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "DateTimeMeasureUnit")]
        [System.Obsolete("The Axis.DateTimeMeasureUnit property is now obsolete. Use the AxisX.ManualDateTimeScaleOptions.MeasureUnit property instead.", false)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public DateTimeMeasurementUnit DateTimeMeasureUnit {
            get { return GetValue<DateTimeMeasurementUnit>(CircularAxisY2D.DateTimeMeasureUnitProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.DateTimeMeasureUnitProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "DateTimeMeasureUnit")]
        [System.Obsolete("The Axis.DateTimeMeasureUnit property is now obsolete. Use the AxisX.ManualDateTimeScaleOptions.MeasureUnit property instead.", false)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension DateTimeMeasureUnit_Source {
            get {
                return GetSource_(CircularAxisY2D.DateTimeMeasureUnitProperty);
            }
            set {
                SetSource(CircularAxisY2D.DateTimeMeasureUnitProperty, value);
            }
        }
        /// <summary>
        /// Holds a DateTimeOptions object under DateTimeOptionsProperty. The accessor does nothing
        /// to the instance beyond handing it to SetValue or returning what GetValue yields.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "DateTimeOptions")]
        [System.Obsolete("The CircularAxisY2D.DateTimeOptions property is obsolete now. Use the AxisLabel.TextPattern property instead.", false)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public DateTimeOptions DateTimeOptions {
            get { return GetValue<DateTimeOptions>(CircularAxisY2D.DateTimeOptionsProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.DateTimeOptionsProperty, value); }
        }
        /// <summary>
        /// Hidden and obsolete like its typed partner. It routes a markup extension to the same
        /// DateTimeOptionsProperty key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "DateTimeOptions")]
        [System.Obsolete("The CircularAxisY2D.DateTimeOptions property is obsolete now. Use the AxisLabel.TextPattern property instead.", false)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        public System.Windows.Markup.MarkupExtension DateTimeOptions_Source {
            get {
                return GetSource_(CircularAxisY2D.DateTimeOptionsProperty);
            }
            set {
                SetSource(CircularAxisY2D.DateTimeOptionsProperty, value);
            }
        }
        /// <summary>
        /// Typed as ContinuousDateTimeScaleOptions, so through this accessor a style can assign
        /// only that class or a subclass of it. Values of any other options type cannot be assigned
        /// here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "DateTimeScaleOptions")]
        [System.ComponentModel.Category("Behavior")]
        public ContinuousDateTimeScaleOptions DateTimeScaleOptions {
            get { return GetValue<ContinuousDateTimeScaleOptions>(CircularAxisY2D.DateTimeScaleOptionsProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.DateTimeScaleOptionsProperty, value); }
        }
        /// <summary>
        /// Lets a markup extension supply the date-time scale options instead of an inline object.
        /// The key is the same DateTimeScaleOptionsProperty used by the typed member above.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "DateTimeScaleOptions")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension DateTimeScaleOptions_Source {
            get {
                return GetSource_(CircularAxisY2D.DateTimeScaleOptionsProperty);
            }
            set {
                SetSource(CircularAxisY2D.DateTimeScaleOptionsProperty, value);
            }
        }
        /// <summary>
        /// Logarithmic and LogarithmicBase are stored under separate keys. A style that sets only
        /// one of them records just that single entry and leaves the other unset.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "Logarithmic")]
        [System.ComponentModel.Category("Behavior")]
        public bool Logarithmic {
            get { return GetValue<bool>(CircularAxisY2D.LogarithmicProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.LogarithmicProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "Logarithmic")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension Logarithmic_Source {
            get {
                return GetSource_(CircularAxisY2D.LogarithmicProperty);
            }
            set {
                SetSource(CircularAxisY2D.LogarithmicProperty, value);
            }
        }
        /// <summary>
        /// This accessor performs no range check, so a value such as 0 or -2 reaches SetValue
        /// unchanged. Any rejection would have to come from the base or from the axis itself.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "LogarithmicBase")]
        [System.ComponentModel.Category("Behavior")]
        public double LogarithmicBase {
            get { return GetValue<double>(CircularAxisY2D.LogarithmicBaseProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.LogarithmicBaseProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "LogarithmicBase")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension LogarithmicBase_Source {
            get {
                return GetSource_(CircularAxisY2D.LogarithmicBaseProperty);
            }
            set {
                SetSource(CircularAxisY2D.LogarithmicBaseProperty, value);
            }
        }
        /// <summary>
        /// Numeric counterpart of DateTimeScaleOptions, typed as ContinuousNumericScaleOptions and
        /// stored under its own key. A style may carry both kinds of scale options at once, each
        /// kept as a separate entry.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "NumericScaleOptions")]
        [System.ComponentModel.Category("Behavior")]
        public ContinuousNumericScaleOptions NumericScaleOptions {
            get { return GetValue<ContinuousNumericScaleOptions>(CircularAxisY2D.NumericScaleOptionsProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.NumericScaleOptionsProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "NumericScaleOptions")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension NumericScaleOptions_Source {
            get {
                return GetSource_(CircularAxisY2D.NumericScaleOptionsProperty);
            }
            set {
                SetSource(CircularAxisY2D.NumericScaleOptionsProperty, value);
            }
        }
        /// <summary>
        /// Range and WholeRange both sit in the Common category but use different keys and
        /// different types, AxisRange versus Range. A style that sets both records two independent
        /// entries, and nothing in this class reconciles them.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "Range")]
        [System.Obsolete("The Range property is obsolete now. Use the WholeRange property instead.", false)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Common")]
        public AxisRange Range {
            get { return GetValue<AxisRange>(CircularAxisY2D.RangeProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.RangeProperty, value); }
        }
        /// <summary>
        /// Keeps the same obsolete and hidden status as Range. It addresses RangeProperty, not
        /// WholeRangeProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "Range")]
        [System.Obsolete("The Range property is obsolete now. Use the WholeRange property instead.", false)]
        [System.ComponentModel.Browsable(false)]
        [System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
        [System.ComponentModel.Category("Common")]
        public System.Windows.Markup.MarkupExtension Range_Source {
            get {
                return GetSource_(CircularAxisY2D.RangeProperty);
            }
            set {
                SetSource(CircularAxisY2D.RangeProperty, value);
            }
        }
        /// <summary>
        /// Declared as int, so a fractional thickness such as 1.5 cannot be expressed through this
        /// member. Negative numbers pass through to SetValue without any check here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "Thickness")]
        [System.ComponentModel.Category("Presentation")]
        public int Thickness {
            get { return GetValue<int>(CircularAxisY2D.ThicknessProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.ThicknessProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "Thickness")]
        [System.ComponentModel.Category("Presentation")]
        public System.Windows.Markup.MarkupExtension Thickness_Source {
            get {
                return GetSource_(CircularAxisY2D.ThicknessProperty);
            }
            set {
                SetSource(CircularAxisY2D.ThicknessProperty, value);
            }
        }
        /// <summary>
        /// A plain bool setting under Presentation. Reading it returns whatever
        /// GetValue&lt;bool&gt; resolves for TickmarksCrossAxisProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksCrossAxis")]
        [System.ComponentModel.Category("Presentation")]
        public bool TickmarksCrossAxis {
            get { return GetValue<bool>(CircularAxisY2D.TickmarksCrossAxisProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.TickmarksCrossAxisProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksCrossAxis")]
        [System.ComponentModel.Category("Presentation")]
        public System.Windows.Markup.MarkupExtension TickmarksCrossAxis_Source {
            get {
                return GetSource_(CircularAxisY2D.TickmarksCrossAxisProperty);
            }
            set {
                SetSource(CircularAxisY2D.TickmarksCrossAxisProperty, value);
            }
        }
        /// <summary>
        /// TickmarksLength, TickmarksMinorLength, TickmarksThickness and TickmarksMinorThickness
        /// are all int and each has its own key. Setting the major length to 5, for example, does
        /// not change the minor length entry.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksLength")]
        [System.ComponentModel.Category("Presentation")]
        public int TickmarksLength {
            get { return GetValue<int>(CircularAxisY2D.TickmarksLengthProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.TickmarksLengthProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksLength")]
        [System.ComponentModel.Category("Presentation")]
        public System.Windows.Markup.MarkupExtension TickmarksLength_Source {
            get {
                return GetSource_(CircularAxisY2D.TickmarksLengthProperty);
            }
            set {
                SetSource(CircularAxisY2D.TickmarksLengthProperty, value);
            }
        }
        /// <summary>
        /// The minor tickmark length is independent of the major length. This class enforces no
        /// ordering between the two values.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksMinorLength")]
        [System.ComponentModel.Category("Presentation")]
        public int TickmarksMinorLength {
            get { return GetValue<int>(CircularAxisY2D.TickmarksMinorLengthProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.TickmarksMinorLengthProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksMinorLength")]
        [System.ComponentModel.Category("Presentation")]
        public System.Windows.Markup.MarkupExtension TickmarksMinorLength_Source {
            get {
                return GetSource_(CircularAxisY2D.TickmarksMinorLengthProperty);
            }
            set {
                SetSource(CircularAxisY2D.TickmarksMinorLengthProperty, value);
            }
        }
        /// <summary>
        /// Minor tickmark thickness is stored apart from TickmarksThickness. As with the other int
        /// settings, no bounds are applied here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksMinorThickness")]
        [System.ComponentModel.Category("Presentation")]
        public int TickmarksMinorThickness {
            get { return GetValue<int>(CircularAxisY2D.TickmarksMinorThicknessProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.TickmarksMinorThicknessProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksMinorThickness")]
        [System.ComponentModel.Category("Presentation")]
        public System.Windows.Markup.MarkupExtension TickmarksMinorThickness_Source {
            get {
                return GetSource_(CircularAxisY2D.TickmarksMinorThicknessProperty);
            }
            set {
                SetSource(CircularAxisY2D.TickmarksMinorThicknessProperty, value);
            }
        }
        /// <summary>
        /// Filed under Behavior while the tickmark sizes are under Presentation. The Category
        /// attribute only affects grouping in a property grid, not how the value is stored.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksMinorVisible")]
        [System.ComponentModel.Category("Behavior")]
        public bool TickmarksMinorVisible {
            get { return GetValue<bool>(CircularAxisY2D.TickmarksMinorVisibleProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.TickmarksMinorVisibleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksMinorVisible")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension TickmarksMinorVisible_Source {
            get {
                return GetSource_(CircularAxisY2D.TickmarksMinorVisibleProperty);
            }
            set {
                SetSource(CircularAxisY2D.TickmarksMinorVisibleProperty, value);
            }
        }
        /// <summary>
        /// Major tickmark thickness under its own key. It follows the same int pass-through pattern
        /// as Thickness.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksThickness")]
        [System.ComponentModel.Category("Presentation")]
        public int TickmarksThickness {
            get { return GetValue<int>(CircularAxisY2D.TickmarksThicknessProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.TickmarksThicknessProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksThickness")]
        [System.ComponentModel.Category("Presentation")]
        public System.Windows.Markup.MarkupExtension TickmarksThickness_Source {
            get {
                return GetSource_(CircularAxisY2D.TickmarksThicknessProperty);
            }
            set {
                SetSource(CircularAxisY2D.TickmarksThicknessProperty, value);
            }
        }
        /// <summary>
        /// TickmarksVisible and TickmarksMinorVisible are separate keys. This class encodes no
        /// dependency between them, so a style can set either one without the other.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksVisible")]
        [System.ComponentModel.Category("Behavior")]
        public bool TickmarksVisible {
            get { return GetValue<bool>(CircularAxisY2D.TickmarksVisibleProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.TickmarksVisibleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksVisible")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension TickmarksVisible_Source {
            get {
                return GetSource_(CircularAxisY2D.TickmarksVisibleProperty);
            }
            set {
                SetSource(CircularAxisY2D.TickmarksVisibleProperty, value);
            }
        }
        /// <summary>
        /// A bool setting for the axis as a whole. It is read and written the same way as the
        /// tickmark flags.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "Visible")]
        [System.ComponentModel.Category("Behavior")]
        public bool Visible {
            get { return GetValue<bool>(CircularAxisY2D.VisibleProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.VisibleProperty, value); }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "Visible")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension Visible_Source {
            get {
                return GetSource_(CircularAxisY2D.VisibleProperty);
            }
            set {
                SetSource(CircularAxisY2D.VisibleProperty, value);
            }
        }
        /// <summary>
        /// The Range-typed replacement named in the obsolete message on Range. It is stored under
        /// WholeRangeProperty, separately from the older entry.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "WholeRange")]
        [System.ComponentModel.Category("Common")]
        public Range WholeRange {
            get { return GetValue<Range>(CircularAxisY2D.WholeRangeProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.WholeRangeProperty, value); }
        }
        /// <summary>
        /// Lets a binding or other markup extension supply the whole range instead of an inline
        /// Range object. It uses the same WholeRangeProperty key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "WholeRange")]
        [System.ComponentModel.Category("Common")]
        public System.Windows.Markup.MarkupExtension WholeRange_Source {
            get {
                return GetSource_(CircularAxisY2D.WholeRangeProperty);
            }
            set {
                SetSource(CircularAxisY2D.WholeRangeProperty, value);
            }
        }
        /// <summary>
        /// A bool setting that follows the same typed and _Source pattern as every other member. It
        /// uses AlwaysShowZeroLevelProperty as its key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "AlwaysShowZeroLevel")]
        [System.ComponentModel.Category("Behavior")]
        public bool AlwaysShowZeroLevel {
            get { return GetValue<bool>(CircularAxisY2D.AlwaysShowZeroLevelProperty, typeof(CircularAxisY2D)); }
            set { SetValue(CircularAxisY2D.AlwaysShowZeroLevelProperty, value); }
        }
        /// <summary>
        /// Writes a markup extension to AlwaysShowZeroLevelProperty, the same key that the
        /// AlwaysShowZeroLevel setter fills directly.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(CircularAxisY2D), "AlwaysShowZeroLevel")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension AlwaysShowZeroLevel_Source {
            get {
                return GetSource_(CircularAxisY2D.AlwaysShowZeroLevelProperty);
            }
            set {
                SetSource(CircularAxisY2D.AlwaysShowZeroLevelProperty, value);
            }
        }
        #endregion
    }
}

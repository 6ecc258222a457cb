/*
 * Extends the axis style with members that belong to Axis rather than AxisBase, and inherits every
 * grid line, label and comparer member from AxisBaseStyle. Each entry again pairs a typed member
 * with a _Source member on the same Axis dependency property. The typed member reads through
 * GetValue with Axis as owner type. The _Source member uses GetSource_ and SetSource. The
 * date-time, spacing and old range members are obsolete and hidden but still forward to their Axis
 * keys. Logarithmic scaling, the title and the whole range stay visible.
 */
using System;
using System.ComponentModel;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    /// <summary>
    /// Inheriting from AxisBaseStyle means a style of this type exposes both the AxisBase members
    /// and those declared below.
    /// </summary>
    public class AxisStyle : AxisBaseStyle
    {
        /// <summary>
        /// Replaces the inherited AxisBase target with Axis, which matches the Axis.*Property keys
        /// used by every member below.
        /// </summary>
        protected override Type GetTargetType() { return typeof(Axis); }

        /// <summary>
        /// Hidden three ways: Browsable(false), EditorBrowsable Never, and an Obsolete warning
        /// naming GridAlignment on the date-time scale options. DateTimeMeasureUnit below has the
        /// same DateTimeMeasurementUnit type but maps to a different key.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(Axis), "DateTimeGridAlignment")]
        [Obsolete("The DateTimeGridAlignment property is now obsolete. Use the GridAlignment property of the ContinuousDateTimeScaleOptions or ManualDateTimeScaleOptions object assigned to the DateTimeScaleOptions property instead of the DateTimeGridAlignment property.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public DateTimeMeasurementUnit DateTimeGridAlignment { get { return this.GetValue<DateTimeMeasurementUnit>(Axis.DateTimeGridAlignmentProperty, typeof(Axis)); } set { SetValue(Axis.DateTimeGridAlignmentProperty, value); } }
            
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(Axis), "DateTimeGridAlignment")]
        [Obsolete("The DateTimeGridAlignment property is now obsolete. Use the GridAlignment property of the ContinuousDateTimeScaleOptions or ManualDateTimeScaleOptions object assigned to the DateTimeScaleOptions property instead of the DateTimeGridAlignment property.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension DateTimeGridAlignment_Source { get { return GetSource_(Axis.DateTimeGridAlignmentProperty); } set { SetSource(Axis.DateTimeGridAlignmentProperty, value); } }

        /// <summary>
        /// The obsolete message points to AxisX.ManualDateTimeScaleOptions.MeasureUnit, but the
        /// member still reads and writes DateTimeMeasureUnitProperty.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(Axis), "DateTimeMeasureUnit")]
        [Obsolete("The Axis.DateTimeMeasureUnit property is now obsolete. Use the AxisX.ManualDateTimeScaleOptions.MeasureUnit property instead.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public DateTimeMeasurementUnit DateTimeMeasureUnit { get { return this.GetValue<DateTimeMeasurementUnit>(Axis.DateTimeMeasureUnitProperty, typeof(Axis)); } set { SetValue(Axis.DateTimeMeasureUnitProperty, value); } }
            
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(Axis), "DateTimeMeasureUnit")]
        [Obsolete("The Axis.DateTimeMeasureUnit property is now obsolete. Use the AxisX.ManualDateTimeScaleOptions.MeasureUnit property instead.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension DateTimeMeasureUnit_Source { get { return GetSource_(Axis.DateTimeMeasureUnitProperty); } set { SetSource(Axis.DateTimeMeasureUnitProperty, value); } }

        /// <summary>
        /// Names the same replacement, AxisLabel.TextPattern, as the inherited NumericOptions, so
        /// both old label formatting settings lead to one newer property.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(Axis), "DateTimeOptions")]
        [Obsolete("The Axis.DateTimeOptions property is obsolete now. Use the AxisLabel.TextPattern property instead.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public DateTimeOptions DateTimeOptions { get { return this.GetValue<DateTimeOptions>(Axis.DateTimeOptionsProperty, typeof(Axis)); } set { SetValue(Axis.DateTimeOptionsProperty, value); } }
            
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(Axis), "DateTimeOptions")]
        [Obsolete("The Axis.DateTimeOptions property is obsolete now. Use the AxisLabel.TextPattern property instead.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension DateTimeOptions_Source { get { return GetSource_(Axis.DateTimeOptionsProperty); } set { SetSource(Axis.DateTimeOptionsProperty, value); } }

        /// <summary>
        /// The double passes to SetValue without any check. The obsolete message lists four
        /// scale-options GridSpacing members as replacements.
        /// </summary>
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(Axis), "GridSpacing")]
        [Obsolete("The Axis.GridSpacing property is now obsolete.  Use the Axis.ContinuousNumericScaleOptions.GridSpacing, AxisX.ManualNumericScaleOptions.GridSpacing, Axis.ContinuousDateTimeScaleOptions.GridSpacing, or AxisX.ManualDateTimeScaleOptions.GridSpacing property instead.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public double GridSpacing { get { return this.GetValue<double>(Axis.GridSpacingProperty, typeof(Axis)); } set { SetValue(Axis.GridSpacingProperty, value); } }
            
        [Browsable(false)]
        [DXTypedStyleDescription(typeof(Axis), "GridSpacing")]
        [Obsolete("The Axis.GridSpacing property is now obsolete.  Use the Axis.ContinuousNumericScaleOptions.GridSpacing, AxisX.ManualNumericScaleOptions.GridSpacing, Axis.ContinuousDateTimeScaleOptions.GridSpacing, or AxisX.ManualDateTimeScaleOptions.GridSpacing property instead.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public MarkupExtension GridSpacing_Source { get { return GetSource_(Axis.GridSpacingProperty); } set { SetSource(Axis.GridSpacingProperty, value); } }

        /// <summary>
        /// Logarithmic and LogarithmicBase are separate keys, so a style may set either one alone.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(Axis), "Logarithmic")]
        public bool Logarithmic { get { return this.GetValue<bool>(Axis.LogarithmicProperty, typeof(Axis)); } set { SetValue(Axis.LogarithmicProperty, value); } }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(Axis), "Logarithmic")]
        public MarkupExtension Logarithmic_Source { get { return GetSource_(Axis.LogarithmicProperty); } set { SetSource(Axis.LogarithmicProperty, value); } }

        /// <summary>
        /// Any double, zero or negative included, goes straight to SetValue; this class enforces no
        /// range on the base.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(Axis), "LogarithmicBase")]
        public double LogarithmicBase { get { return this.GetValue<double>(Axis.LogarithmicBaseProperty, typeof(Axis)); } set { SetValue(Axis.LogarithmicBaseProperty, value); } }
          
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(Axis), "LogarithmicBase")]
        public MarkupExtension LogarithmicBase_Source { get { return GetSource_(Axis.LogarithmicBaseProperty); } set { SetSource(Axis.LogarithmicBaseProperty, value); } }

        /// <summary>
        /// Carries Category Common, but Browsable(false) removes it from property grids. The
        /// obsolete message points to Axis2D.VisualRange and AxisBase.WholeRange instead.
        /// </summary>
        [Category("Common")]
        [DXTypedStyleDescription(typeof(Axis), "Range")]
        [Obsolete("This property is obsolete now. To specify a custom range, use the Axis2D.VisualRange and AxisBase.WholeRange properties instead. For more information, see the corresponding topic in the documentation.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public AxisRange Range { get { return this.GetValue<AxisRange>(Axis.RangeProperty, typeof(Axis)); } set { SetValue(Axis.RangeProperty, value); } }
            
        [Category("Common")]
        [DXTypedStyleDescription(typeof(Axis), "Range")]
        [Obsolete("This property is obsolete now. To specify a custom range, use the Axis2D.VisualRange and AxisBase.WholeRange properties instead. For more information, see the corresponding topic in the documentation.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [Browsable(false)]
        public MarkupExtension Range_Source { get { return GetSource_(Axis.RangeProperty); } set { SetSource(Axis.RangeProperty, value); } }

        /// <summary>
        /// AxisTitle object grouped under Elements, next to the inherited Label member.
        /// </summary>
        [Category("Elements")]
        [DXTypedStyleDescription(typeof(Axis), "Title")]
        public AxisTitle Title { get { return this.GetValue<AxisTitle>(Axis.TitleProperty, typeof(Axis)); } set { SetValue(Axis.TitleProperty, value); } }
            
        [Category("Elements")]
        [DXTypedStyleDescription(typeof(Axis), "Title")]
        public MarkupExtension Title_Source { get { return GetSource_(Axis.TitleProperty); } set { SetSource(Axis.TitleProperty, value); } }

        /// <summary>
        /// Typed as Range. The obsolete Range member's message names this property, together with
        /// Axis2D.VisualRange, as its replacement.
        /// </summary>
        [Category("Common")]
        [DXTypedStyleDescription(typeof(Axis), "WholeRange")]
        public Range WholeRange { get { return this.GetValue<Range>(Axis.WholeRangeProperty, typeof(Axis)); } set { SetValue(Axis.WholeRangeProperty, value); } }
            
        /// <summary>
        /// _Source twin for WholeRange on Axis.WholeRangeProperty, so the whole range can come from
        /// a markup extension instead of a fixed Range.
        /// </summary>
        [Category("Common")]
        [DXTypedStyleDescription(typeof(Axis), "WholeRange")]
        public MarkupExtension WholeRange_Source { get { return GetSource_(Axis.WholeRangeProperty); } set { SetSource(Axis.WholeRangeProperty, value); } }
    }
}

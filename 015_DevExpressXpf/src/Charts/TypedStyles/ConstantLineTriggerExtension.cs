/*
 * Trigger counterpart of ConstantLineStyle: it exposes the same ConstantLine dependency properties
 * with the same types, categories and keys through the inherited GetValue and SetValue. It
 * declares no MarkupExtension _Source members. It adds one member the style lacks,
 * ActualLineStyle, which is hidden from designers and IntelliSense.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class ConstantLineTriggerExtension : ChartElementTriggerExtension {
        /// <summary>
        /// Each getter passes typeof(ConstantLine) along with the key, as the style class does, so
        /// both classes address the same ConstantLine properties.
        /// </summary>
        [System.ComponentModel.Category("Brushes"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Brush")]
        public System.Windows.Media.Brush Brush {
            get { return GetValue<System.Windows.Media.Brush>(ConstantLine.BrushProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.BrushProperty, value); }
        }
        /// <summary>
        /// The two legend flags are separate keys here as in the style, set independently of each
        /// other.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "CheckableInLegend")]
        public bool CheckableInLegend {
            get { return GetValue<bool>(ConstantLine.CheckableInLegendProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.CheckableInLegendProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "CheckedInLegend")]
        public bool CheckedInLegend {
            get { return GetValue<bool>(ConstantLine.CheckedInLegendProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.CheckedInLegendProperty, value); }
        }
        /// <summary>
        /// ElementTemplate and LegendMarkerTemplate are both DataTemplate members but use distinct
        /// keys.
        /// </summary>
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "ElementTemplate")]
        public System.Windows.DataTemplate ElementTemplate {
            get { return GetValue<System.Windows.DataTemplate>(ConstantLine.ElementTemplateProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.ElementTemplateProperty, value); }
        }
        /// <summary>
        /// Legend stays typed as object here as well, so no narrowing happens on read or write.
        /// </summary>
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Legend")]
        public object Legend {
            get { return GetValue<object>(ConstantLine.LegendProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.LegendProperty, value); }
        }
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "LegendMarkerTemplate")]
        public System.Windows.DataTemplate LegendMarkerTemplate {
            get { return GetValue<System.Windows.DataTemplate>(ConstantLine.LegendMarkerTemplateProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.LegendMarkerTemplateProperty, value); }
        }
        /// <summary>
        /// LegendText is a string and can come back null from the getter.
        /// </summary>
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "LegendText")]
        public string LegendText {
            get { return GetValue<string>(ConstantLine.LegendTextProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.LegendTextProperty, value); }
        }
        /// <summary>
        /// LineStyle targets LineStyleProperty; the hidden ActualLineStyle member at the end uses a
        /// different key.
        /// </summary>
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "LineStyle")]
        public LineStyle LineStyle {
            get { return GetValue<LineStyle>(ConstantLine.LineStyleProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.LineStyleProperty, value); }
        }
        /// <summary>
        /// Title takes a whole ConstantLineTitle object, grouped under Elements as in the style.
        /// </summary>
        [System.ComponentModel.Category("Elements"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Title")]
        public ConstantLineTitle Title {
            get { return GetValue<ConstantLineTitle>(ConstantLine.TitleProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.TitleProperty, value); }
        }
        /// <summary>
        /// Value is typed as object, so any axis value compiles; no type check happens here.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Value")]
        public object Value {
            get { return GetValue<object>(ConstantLine.ValueProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.ValueProperty, value); }
        }
        /// <summary>
        /// Visible is a bool, so its getter never yields null.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Visible")]
        public bool Visible {
            get { return GetValue<bool>(ConstantLine.VisibleProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.VisibleProperty, value); }
        }
        /// <summary>
        /// Browsable(false) hides this member from property grids, and EditorBrowsable(Never) hides
        /// it from IntelliSense. It remains public and settable, so XAML and code can still reach
        /// it. It is keyed by ActualLineStyleProperty, which is separate from the LineStyleProperty
        /// used above.
        /// </summary>
        [System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "ActualLineStyle")]
        public LineStyle ActualLineStyle {
            get { return GetValue<LineStyle>(ConstantLine.ActualLineStyleProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.ActualLineStyleProperty, value); }
        }
    }

}

/*
 * Lets a style set the dependency properties of a ConstantLine: its brush, legend participation
 * and text, templates, line style, title, value and visibility. Each property appears twice, once
 * typed and once as a MarkupExtension _Source member. Both members of a pair are keyed by the same
 * ConstantLine property and carry the same Category and description attributes. Typed reads call
 * the inherited GetValue with the key and typeof(ConstantLine), and typed writes call SetValue.
 * The source forms call GetSource_ and SetSource. The Category attributes sort the members into
 * Brushes, Behavior, Presentation and Elements groups.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Markup;
using System.ComponentModel;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class ConstantLineStyle : ChartElementStyle {
        /// <summary>
        /// Reports ConstantLine as the target type; every property key below is a static member of
        /// ConstantLine.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ConstantLine); }
        /// <summary>
        /// Typed as the WPF Brush base class, so any brush kind, such as a solid or gradient brush,
        /// can be assigned.
        /// </summary>
        [System.ComponentModel.Category("Brushes"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Brush")]
        public System.Windows.Media.Brush Brush {
            get { return GetValue<System.Windows.Media.Brush>(ConstantLine.BrushProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.BrushProperty, value); }
        }
        /// <summary>
        /// The _Source form takes a MarkupExtension for the same BrushProperty. This lets XAML
        /// supply the brush through an extension such as a resource or binding instead of a literal
        /// brush object.
        /// </summary>
        [System.ComponentModel.Category("Brushes"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Brush")]
        public System.Windows.Markup.MarkupExtension Brush_Source {
            get { return GetSource_(ConstantLine.BrushProperty); }
            set { SetSource(ConstantLine.BrushProperty, value); }
        }
        /// <summary>
        /// CheckableInLegend and the members after it that are typed bool are value types, so their
        /// getters return a bool and never null.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "CheckableInLegend")]
        public bool CheckableInLegend {
            get { return GetValue<bool>(ConstantLine.CheckableInLegendProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.CheckableInLegendProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "CheckableInLegend")]
        public System.Windows.Markup.MarkupExtension CheckableInLegend_Source {
            get { return GetSource_(ConstantLine.CheckableInLegendProperty); }
            set { SetSource(ConstantLine.CheckableInLegendProperty, value); }
        }
        /// <summary>
        /// CheckedInLegend uses a key separate from CheckableInLegend. This style reads and writes
        /// the two independently, with no check in these members tying one to the other.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "CheckedInLegend")]
        public bool CheckedInLegend {
            get { return GetValue<bool>(ConstantLine.CheckedInLegendProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.CheckedInLegendProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "CheckedInLegend")]
        public System.Windows.Markup.MarkupExtension CheckedInLegend_Source {
            get { return GetSource_(ConstantLine.CheckedInLegendProperty); }
            set { SetSource(ConstantLine.CheckedInLegendProperty, value); }
        }
        /// <summary>
        /// Takes a WPF DataTemplate for the line element itself. The legend marker template further
        /// down is a separate DataTemplate under its own key.
        /// </summary>
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "ElementTemplate")]
        public System.Windows.DataTemplate ElementTemplate {
            get { return GetValue<System.Windows.DataTemplate>(ConstantLine.ElementTemplateProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.ElementTemplateProperty, value); }
        }
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "ElementTemplate")]
        public System.Windows.Markup.MarkupExtension ElementTemplate_Source {
            get { return GetSource_(ConstantLine.ElementTemplateProperty); }
            set { SetSource(ConstantLine.ElementTemplateProperty, value); }
        }
        /// <summary>
        /// Typed as object, so any value compiles here; GetValue&lt;object&gt; applies no narrowing
        /// to what it returns.
        /// </summary>
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Legend")]
        public object Legend {
            get { return GetValue<object>(ConstantLine.LegendProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.LegendProperty, value); }
        }
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Legend")]
        public System.Windows.Markup.MarkupExtension Legend_Source {
            get { return GetSource_(ConstantLine.LegendProperty); }
            set { SetSource(ConstantLine.LegendProperty, value); }
        }
        /// <summary>
        /// The template used for the legend marker is independent of ElementTemplate above, so the
        /// two can be styled separately.
        /// </summary>
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "LegendMarkerTemplate")]
        public System.Windows.DataTemplate LegendMarkerTemplate {
            get { return GetValue<System.Windows.DataTemplate>(ConstantLine.LegendMarkerTemplateProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.LegendMarkerTemplateProperty, value); }
        }
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "LegendMarkerTemplate")]
        public System.Windows.Markup.MarkupExtension LegendMarkerTemplate_Source {
            get { return GetSource_(ConstantLine.LegendMarkerTemplateProperty); }
            set { SetSource(ConstantLine.LegendMarkerTemplateProperty, value); }
        }
        /// <summary>
        /// A string is a reference type, so this getter can return null.
        /// </summary>
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "LegendText")]
        public string LegendText {
            get { return GetValue<string>(ConstantLine.LegendTextProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.LegendTextProperty, value); }
        }
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "LegendText")]
        public System.Windows.Markup.MarkupExtension LegendText_Source {
            get { return GetSource_(ConstantLine.LegendTextProperty); }
            set { SetSource(ConstantLine.LegendTextProperty, value); }
        }
        /// <summary>
        /// The property type is the chart LineStyle class, which shares its name with the property.
        /// ConstantLineTriggerExtension additionally exposes an ActualLineStyle key that this style
        /// does not.
        /// </summary>
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "LineStyle")]
        public LineStyle LineStyle {
            get { return GetValue<LineStyle>(ConstantLine.LineStyleProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.LineStyleProperty, value); }
        }
        [System.ComponentModel.Category("Presentation"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "LineStyle")]
        public System.Windows.Markup.MarkupExtension LineStyle_Source {
            get { return GetSource_(ConstantLine.LineStyleProperty); }
            set { SetSource(ConstantLine.LineStyleProperty, value); }
        }
        /// <summary>
        /// Typed as a whole ConstantLineTitle object rather than a text value; it is the only
        /// member in the Elements category.
        /// </summary>
        [System.ComponentModel.Category("Elements"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Title")]
        public ConstantLineTitle Title {
            get { return GetValue<ConstantLineTitle>(ConstantLine.TitleProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.TitleProperty, value); }
        }
        [System.ComponentModel.Category("Elements"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Title")]
        public System.Windows.Markup.MarkupExtension Title_Source {
            get { return GetSource_(ConstantLine.TitleProperty); }
            set { SetSource(ConstantLine.TitleProperty, value); }
        }
        /// <summary>
        /// Value is typed as object, so numbers, dates or other axis values all compile. No type
        /// check happens in this member or its _Source twin.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Value")]
        public object Value {
            get { return GetValue<object>(ConstantLine.ValueProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.ValueProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Value")]
        public System.Windows.Markup.MarkupExtension Value_Source {
            get { return GetSource_(ConstantLine.ValueProperty); }
            set { SetSource(ConstantLine.ValueProperty, value); }
        }
        /// <summary>
        /// Visible is a bool keyed by ConstantLine.VisibleProperty. Like the other bool members,
        /// its _Source twin below can supply the value through a markup extension instead.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Visible")]
        public bool Visible {
            get { return GetValue<bool>(ConstantLine.VisibleProperty, typeof(ConstantLine)); }
            set { SetValue(ConstantLine.VisibleProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ConstantLine), "Visible")]
        public System.Windows.Markup.MarkupExtension Visible_Source {
            get { return GetSource_(ConstantLine.VisibleProperty); }
            set { SetSource(ConstantLine.VisibleProperty, value); }
        }
    }
}

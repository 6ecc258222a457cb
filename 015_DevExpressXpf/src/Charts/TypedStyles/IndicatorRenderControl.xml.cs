/*
 * Exposes the render settings of IndicatorRenderControl (animation transform, brush, geometry
 * collection, single geometry, line style and thickness) as typed style and trigger members.
 * IndicatorRenderControlStyle builds on ChartElementBaseStyle, and the trigger class builds on
 * ChartElementBaseTriggerExtension, rather than on the indicator bases used by the other files.
 * Every member is marked Browsable(false), so none of them appear in a property grid. As
 * elsewhere, each style setting pairs a typed value with a MarkupExtension source keyed by the
 * same IndicatorRenderControl dependency property identifier. The trigger class repeats only the
 * typed values.
 */
using DevExpress.Xpf.Utils.Design;
using System;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts.Native;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class IndicatorRenderControlStyle : ChartElementBaseStyle {
        /// <summary>
        /// Targets IndicatorRenderControl. That type comes from the Charts.Native namespace
        /// imported above, as does IntervalPresentation.
        /// </summary>
        protected override Type GetTargetType() { return typeof(IndicatorRenderControl); }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "AnimationTransform")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Media.Transform AnimationTransform {
            // Holds a WPF Transform. The value and its source below both go through
            // AnimationTransformProperty.
            get { return GetValue<System.Windows.Media.Transform>(IndicatorRenderControl.AnimationTransformProperty, typeof(IndicatorRenderControl)); }
            set { SetValue(IndicatorRenderControl.AnimationTransformProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "AnimationTransform")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension AnimationTransform_Source {
            // Lets the transform come from a markup extension rather than a literal. It writes to
            // the same identifier as AnimationTransform.
            get { return GetSource_(IndicatorRenderControl.AnimationTransformProperty); }
            set { SetSource(IndicatorRenderControl.AnimationTransformProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "Brush")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Media.Brush Brush {
            // Typed as the WPF Brush base class, so any brush subtype is accepted.
            get { return GetValue<System.Windows.Media.Brush>(IndicatorRenderControl.BrushProperty, typeof(IndicatorRenderControl)); }
            set { SetValue(IndicatorRenderControl.BrushProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "Brush")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension Brush_Source {
            // Markup-extension source for the brush, sharing BrushProperty with the value
            // property.
            get { return GetSource_(IndicatorRenderControl.BrushProperty); }
            set { SetSource(IndicatorRenderControl.BrushProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "Geometries")]
        [System.ComponentModel.Browsable(false)]
        public System.Collections.Generic.IEnumerable<IntervalPresentation> Geometries {
            // A sequence of IntervalPresentation items, read through GetValue with the full
            // generic interface type. Callers get an IEnumerable, not a list, so they cannot count
            // or index the items without enumerating them.
            get { return GetValue<System.Collections.Generic.IEnumerable<IntervalPresentation>>(IndicatorRenderControl.GeometriesProperty, typeof(IndicatorRenderControl)); }
            set { SetValue(IndicatorRenderControl.GeometriesProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "Geometries")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension Geometries_Source {
            // Source counterpart of Geometries. Because it shares GeometriesProperty, the
            // collection can be supplied as a value or through a markup extension.
            get { return GetSource_(IndicatorRenderControl.GeometriesProperty); }
            set { SetSource(IndicatorRenderControl.GeometriesProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "Geometry")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Media.Geometry Geometry {
            // A single WPF Geometry, held under its own GeometryProperty, separate from the
            // Geometries collection.
            get { return GetValue<System.Windows.Media.Geometry>(IndicatorRenderControl.GeometryProperty, typeof(IndicatorRenderControl)); }
            set { SetValue(IndicatorRenderControl.GeometryProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "Geometry")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension Geometry_Source {
            // Markup-extension source for the single geometry, keyed by GeometryProperty.
            get { return GetSource_(IndicatorRenderControl.GeometryProperty); }
            set { SetSource(IndicatorRenderControl.GeometryProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "LineStyle")]
        [System.ComponentModel.Browsable(false)]
        public LineStyle LineStyle {
            // Typed as the chart LineStyle rather than a WPF pen or brush, and held under
            // LineStyleProperty.
            get { return GetValue<LineStyle>(IndicatorRenderControl.LineStyleProperty, typeof(IndicatorRenderControl)); }
            set { SetValue(IndicatorRenderControl.LineStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "LineStyle")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension LineStyle_Source {
            // Source counterpart of LineStyle, sharing its identifier.
            get { return GetSource_(IndicatorRenderControl.LineStyleProperty); }
            set { SetSource(IndicatorRenderControl.LineStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "Thickness")]
        [System.ComponentModel.Browsable(false)]
        public int Thickness {
            // An int, not a double, so thickness can only be set in whole units.
            get { return GetValue<int>(IndicatorRenderControl.ThicknessProperty, typeof(IndicatorRenderControl)); }
            set { SetValue(IndicatorRenderControl.ThicknessProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "Thickness")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Markup.MarkupExtension Thickness_Source {
            // Lets Thickness come from a markup extension. It writes to the same ThicknessProperty
            // as the int property above.
            get { return GetSource_(IndicatorRenderControl.ThicknessProperty); }
            set { SetSource(IndicatorRenderControl.ThicknessProperty, value); }
        }
    }
    /// <summary>
    /// Trigger-side mirror of the render-control style. It has the same six identifiers and owner
    /// type, but no _Source members.
    /// </summary>
    public class IndicatorRenderControlTriggerExtension : ChartElementBaseTriggerExtension {
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "AnimationTransform")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Media.Transform AnimationTransform {
            // Same Transform type and identifier as the style's AnimationTransform, so a trigger
            // can match or set the value that a style setter targets.
            get { return GetValue<System.Windows.Media.Transform>(IndicatorRenderControl.AnimationTransformProperty, typeof(IndicatorRenderControl)); }
            set { SetValue(IndicatorRenderControl.AnimationTransformProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "Brush")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Media.Brush Brush {
            get { return GetValue<System.Windows.Media.Brush>(IndicatorRenderControl.BrushProperty, typeof(IndicatorRenderControl)); }
            set { SetValue(IndicatorRenderControl.BrushProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "Geometries")]
        [System.ComponentModel.Browsable(false)]
        public System.Collections.Generic.IEnumerable<IntervalPresentation> Geometries {
            // The trigger reads the collection with the same IEnumerable<IntervalPresentation>
            // type as the style.
            get { return GetValue<System.Collections.Generic.IEnumerable<IntervalPresentation>>(IndicatorRenderControl.GeometriesProperty, typeof(IndicatorRenderControl)); }
            set { SetValue(IndicatorRenderControl.GeometriesProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "Geometry")]
        [System.ComponentModel.Browsable(false)]
        public System.Windows.Media.Geometry Geometry {
            get { return GetValue<System.Windows.Media.Geometry>(IndicatorRenderControl.GeometryProperty, typeof(IndicatorRenderControl)); }
            set { SetValue(IndicatorRenderControl.GeometryProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "LineStyle")]
        [System.ComponentModel.Browsable(false)]
        public LineStyle LineStyle {
            get { return GetValue<LineStyle>(IndicatorRenderControl.LineStyleProperty, typeof(IndicatorRenderControl)); }
            set { SetValue(IndicatorRenderControl.LineStyleProperty, value); }
        }
        [DXTypedStyleDescription(typeof(IndicatorRenderControl), "Thickness")]
        [System.ComponentModel.Browsable(false)]
        public int Thickness {
            // Int-typed like the style property, so trigger and style values for thickness share
            // one type.
            get { return GetValue<int>(IndicatorRenderControl.ThicknessProperty, typeof(IndicatorRenderControl)); }
            set { SetValue(IndicatorRenderControl.ThicknessProperty, value); }
        }
    }
}

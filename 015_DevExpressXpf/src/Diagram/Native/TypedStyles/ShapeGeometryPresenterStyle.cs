/*
 * Typed style and trigger extension for ShapeGeometryPresenter that cover its stroke: the brush
 * and the line thickness. Getters read through GetValue with a presenter dependency property and
 * the presenter type, and setters hand the value to SetValue for that property. The style pairs
 * each property with a _Source member taking a MarkupExtension; the trigger extension has only the
 * typed members.
 */
using System;
using System.Windows.Media;
using System.Windows.Markup;

namespace DevExpress.Xpf.Diagram.Native.TypedStyles
{
    public class ShapeGeometryPresenterStyle : System.Windows.Controls.TypedStyles.ControlStyle
    {
        /// <summary>
        /// Names ShapeGeometryPresenter as the target type, replacing the one ControlStyle reports.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(ShapeGeometryPresenter); }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ShapeGeometryPresenter), "Stroke")]
        public Brush Stroke { get { return this.GetValue<Brush>(ShapeGeometryPresenter.StrokeProperty, typeof(ShapeGeometryPresenter)); } set { SetValue(ShapeGeometryPresenter.StrokeProperty, value); } }
        /// <summary>
        /// Stroke_Source accepts a markup extension for StrokeProperty in place of a concrete Brush
        /// instance.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ShapeGeometryPresenter), "Stroke")]
        public MarkupExtension Stroke_Source { get { return GetSource_(ShapeGeometryPresenter.StrokeProperty); } set { SetSource(ShapeGeometryPresenter.StrokeProperty, value); } }
        /// <summary>
        /// StrokeThickness is passed through as given; this wrapper does no range check for zero or
        /// negative thickness.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ShapeGeometryPresenter), "StrokeThickness")]
        public double StrokeThickness { get { return this.GetValue<double>(ShapeGeometryPresenter.StrokeThicknessProperty, typeof(ShapeGeometryPresenter)); } set { SetValue(ShapeGeometryPresenter.StrokeThicknessProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ShapeGeometryPresenter), "StrokeThickness")]
        public MarkupExtension StrokeThickness_Source { get { return GetSource_(ShapeGeometryPresenter.StrokeThicknessProperty); } set { SetSource(ShapeGeometryPresenter.StrokeThicknessProperty, value); } }
    }
    /// <summary>
    /// The trigger members mirror the style's Stroke and StrokeThickness wrappers without _Source
    /// companions.
    /// </summary>
    public class ShapeGeometryPresenterTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension
    {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ShapeGeometryPresenter), "Stroke")]
        public Brush Stroke { get { return this.GetValue<Brush>(ShapeGeometryPresenter.StrokeProperty, typeof(ShapeGeometryPresenter)); } set { SetValue(ShapeGeometryPresenter.StrokeProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ShapeGeometryPresenter), "StrokeThickness")]
        public double StrokeThickness { get { return this.GetValue<double>(ShapeGeometryPresenter.StrokeThicknessProperty, typeof(ShapeGeometryPresenter)); } set { SetValue(ShapeGeometryPresenter.StrokeThicknessProperty, value); } }
    }
}

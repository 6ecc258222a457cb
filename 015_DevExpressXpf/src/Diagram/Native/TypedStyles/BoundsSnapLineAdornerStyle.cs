/*
 * Typed style and trigger-extension classes for the bounds snap-line adorner and its horizontal
 * and vertical variants. Every property is a thin wrapper: the getter calls GetValue with an
 * adorner dependency property and the adorner type, and the setter forwards the value to SetValue
 * for that same property. The base style names BoundsSnapLineAdorner in GetTargetType, and the
 * horizontal and vertical styles override it again so their inherited Extent members target the
 * narrower type.
 */
using System;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Diagram.Native.TypedStyles
{
    public class BoundsSnapLineAdornerStyle : System.Windows.Controls.TypedStyles.ControlStyle
    {
        protected override System.Type GetTargetType() { return typeof(BoundsSnapLineAdorner); }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BoundsSnapLineAdorner), "Extent")]
        public double Extent { get { return this.GetValue<double>(BoundsSnapLineAdorner.ExtentProperty, typeof(BoundsSnapLineAdorner)); } set { SetValue(BoundsSnapLineAdorner.ExtentProperty, value); } }
        /// <summary>
        /// Extent_Source addresses the same ExtentProperty as Extent but takes a MarkupExtension,
        /// so a markup extension can be assigned where a literal double would otherwise go.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BoundsSnapLineAdorner), "Extent")]
        public MarkupExtension Extent_Source { get { return GetSource_(BoundsSnapLineAdorner.ExtentProperty); } set { SetSource(BoundsSnapLineAdorner.ExtentProperty, value); } }
    }
    /// <summary>
    /// Unlike the style, the trigger extension also wraps FromProperty and ToProperty, both typed
    /// as Point, and it has no _Source members.
    /// </summary>
    public class BoundsSnapLineAdornerTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension
    {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BoundsSnapLineAdorner), "Extent")]
        public double Extent { get { return this.GetValue<double>(BoundsSnapLineAdorner.ExtentProperty, typeof(BoundsSnapLineAdorner)); } set { SetValue(BoundsSnapLineAdorner.ExtentProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BoundsSnapLineAdorner), "From")]
        public Point From { get { return this.GetValue<Point>(BoundsSnapLineAdorner.FromProperty, typeof(BoundsSnapLineAdorner)); } set { SetValue(BoundsSnapLineAdorner.FromProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BoundsSnapLineAdorner), "To")]
        public Point To { get { return this.GetValue<Point>(BoundsSnapLineAdorner.ToProperty, typeof(BoundsSnapLineAdorner)); } set { SetValue(BoundsSnapLineAdorner.ToProperty, value); } }
    }
    public class HorizontalBoundsSnapLineAdornerStyle : BoundsSnapLineAdornerStyle
    {
        /// <summary>
        /// Only the target type changes; Extent and Extent_Source are inherited and still address
        /// BoundsSnapLineAdorner.ExtentProperty.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(HorizontalBoundsSnapLineAdorner); }
    }
    /// <summary>
    /// Adds nothing, so its inherited Extent, From and To members still read and write the
    /// BoundsSnapLineAdorner properties.
    /// </summary>
    public class HorizontalBoundsSnapLineAdornerTriggerExtension : BoundsSnapLineAdornerTriggerExtension
    {
    }
    public class VerticalBoundsSnapLineAdornerStyle : BoundsSnapLineAdornerStyle
    {
        protected override System.Type GetTargetType() { return typeof(VerticalBoundsSnapLineAdorner); }
    }
    public class VerticalBoundsSnapLineAdornerTriggerExtension : BoundsSnapLineAdornerTriggerExtension
    {
    }
}

/*
 * Typed style targeting CircularAxisX2D that adds the axis's NumericScaleOptions to the setters
 * inherited from AxisBaseStyle. The value can be given in two ways: a typed property takes a
 * literal options object, and a _Source property takes a markup extension. Both are keyed by
 * CircularAxisX2D.NumericScaleOptionsProperty.
 */
using System;
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class CircularAxisX2DStyle : AxisBaseStyle {
        protected override Type GetTargetType() {
            return typeof(CircularAxisX2D);
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(CircularAxisX2D), "NumericScaleOptions")]
        public DevExpress.Xpf.Charts.NumericScaleOptionsBase NumericScaleOptions {
            get { return GetValue<DevExpress.Xpf.Charts.NumericScaleOptionsBase>(CircularAxisX2D.NumericScaleOptionsProperty, typeof(CircularAxisX2D)); }
            set { SetValue(CircularAxisX2D.NumericScaleOptionsProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(CircularAxisX2D), "NumericScaleOptions")]
        public System.Windows.Markup.MarkupExtension NumericScaleOptions_Source {
            // The result is a MarkupExtension rather than a NumericScaleOptionsBase, so a binding
            // or resource reference can stand in for a fixed options object.
            get { return GetSource_(CircularAxisX2D.NumericScaleOptionsProperty); }
            set { SetSource(CircularAxisX2D.NumericScaleOptionsProperty, value); }
        }
    }
}

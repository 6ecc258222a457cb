/*
 * Trigger extension for CircularAxisX2D that exposes NumericScaleOptions as a typed value, read
 * and written through the base GetValue and SetValue under
 * CircularAxisX2D.NumericScaleOptionsProperty. Unlike the matching style, it has no _Source
 * variant, so only a literal options object can be given.
 */
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class CircularAxisX2DTriggerExtension : AxisBaseTriggerExtension {
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(CircularAxisX2D), "NumericScaleOptions")]
        public DevExpress.Xpf.Charts.NumericScaleOptionsBase NumericScaleOptions {
            get { return GetValue<DevExpress.Xpf.Charts.NumericScaleOptionsBase>(CircularAxisX2D.NumericScaleOptionsProperty, typeof(CircularAxisX2D)); }
            set { SetValue(CircularAxisX2D.NumericScaleOptionsProperty, value); }
        }
    }
}

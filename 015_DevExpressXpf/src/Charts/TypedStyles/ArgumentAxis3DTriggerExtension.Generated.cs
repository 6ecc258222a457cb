/*
 * Mirrors the scale-option members of ArgumentAxis3DStyle for use in triggers: the same three
 * ArgumentAxis3D dependency properties, read with GetValue and written with SetValue. Unlike the
 * style class, it has no _Source members and no GetTargetType override, so only plain values can
 * be assigned through it.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class ArgumentAxis3DTriggerExtension : Axis3DBaseTriggerExtension
    {
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ArgumentAxis3D), "DateTimeScaleOptions")]
        public DateTimeScaleOptionsBase DateTimeScaleOptions
        {
            // Passes ArgumentAxis3D as the owner type, as the style class does, so a trigger and a
            // style address the same property key.
            get { return this.GetValue<DateTimeScaleOptionsBase>(ArgumentAxis3D.DateTimeScaleOptionsProperty, typeof(ArgumentAxis3D)); }
            set { SetValue(ArgumentAxis3D.DateTimeScaleOptionsProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ArgumentAxis3D), "NumericScaleOptions")]
        public NumericScaleOptionsBase NumericScaleOptions
        {
            get { return this.GetValue<NumericScaleOptionsBase>(ArgumentAxis3D.NumericScaleOptionsProperty, typeof(ArgumentAxis3D)); }
            set { SetValue(ArgumentAxis3D.NumericScaleOptionsProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ArgumentAxis3D), "QualitativeScaleOptions")]
        public QualitativeScaleOptions QualitativeScaleOptions
        {
            get { return this.GetValue<QualitativeScaleOptions>(ArgumentAxis3D.QualitativeScaleOptionsProperty, typeof(ArgumentAxis3D)); }
            set { SetValue(ArgumentAxis3D.QualitativeScaleOptionsProperty, value); }
        }
    }
}

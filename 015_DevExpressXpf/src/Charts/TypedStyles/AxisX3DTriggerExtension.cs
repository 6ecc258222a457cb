/*
 * Trigger extension for AxisX3D that exposes the same three scale-option properties as
 * AxisX3DStyle, with the same types and keys, read and written through the inherited GetValue and
 * SetValue. It declares no _Source members and no target-type override.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AxisX3DTriggerExtension : Axis3DTriggerExtension {
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisX3D), "DateTimeScaleOptions")]
        public DateTimeScaleOptionsBase DateTimeScaleOptions {
            get { return GetValue<DateTimeScaleOptionsBase>(AxisX3D.DateTimeScaleOptionsProperty, typeof(AxisX3D)); }
            set { SetValue(AxisX3D.DateTimeScaleOptionsProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisX3D), "NumericScaleOptions")]
        public NumericScaleOptionsBase NumericScaleOptions {
            get { return GetValue<NumericScaleOptionsBase>(AxisX3D.NumericScaleOptionsProperty, typeof(AxisX3D)); }
            set { SetValue(AxisX3D.NumericScaleOptionsProperty, value); }
        }
        /// <summary>
        /// Qualitative options are typed as the concrete QualitativeScaleOptions, while the
        /// date-time and numeric members above accept their base option types.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisX3D), "QualitativeScaleOptions")]
        public QualitativeScaleOptions QualitativeScaleOptions {
            get { return GetValue<QualitativeScaleOptions>(AxisX3D.QualitativeScaleOptionsProperty, typeof(AxisX3D)); }
            set { SetValue(AxisX3D.QualitativeScaleOptionsProperty, value); }
        }
    }
}

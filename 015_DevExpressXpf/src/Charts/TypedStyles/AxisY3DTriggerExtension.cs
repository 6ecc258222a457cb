/*
 * Trigger extension for AxisY3D that mirrors the three typed members and keys of AxisY3DStyle,
 * including the narrowed continuous option types, but without the MarkupExtension _Source forms.
 * Each getter passes typeof(AxisY3D) to the inherited GetValue, and each setter hands the value to
 * SetValue.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AxisY3DTriggerExtension : Axis3DTriggerExtension {
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisY3D), "DateTimeScaleOptions")]
        public ContinuousDateTimeScaleOptions DateTimeScaleOptions {
            get { return GetValue<ContinuousDateTimeScaleOptions>(AxisY3D.DateTimeScaleOptionsProperty, typeof(AxisY3D)); }
            set { SetValue(AxisY3D.DateTimeScaleOptionsProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisY3D), "NumericScaleOptions")]
        public ContinuousNumericScaleOptions NumericScaleOptions {
            get { return GetValue<ContinuousNumericScaleOptions>(AxisY3D.NumericScaleOptionsProperty, typeof(AxisY3D)); }
            set { SetValue(AxisY3D.NumericScaleOptionsProperty, value); }
        }
        /// <summary>
        /// Covers the same AlwaysShowZeroLevelProperty as the style; the bool type means the getter
        /// never returns null.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisY3D), "AlwaysShowZeroLevel")]
        public bool AlwaysShowZeroLevel {
            get { return GetValue<bool>(AxisY3D.AlwaysShowZeroLevelProperty, typeof(AxisY3D)); }
            set { SetValue(AxisY3D.AlwaysShowZeroLevelProperty, value); }
        }
    }
}

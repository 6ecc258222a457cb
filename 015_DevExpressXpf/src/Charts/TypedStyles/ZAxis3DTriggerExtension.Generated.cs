/*
 * Trigger counterpart of ZAxis3DStyle: exposes ZAxis3D.NumericScaleOptions and AlwaysShowZeroLevel
 * through GetValue and SetValue on top of Axis3DBaseTriggerExtension. It has no _Source members
 * and no DateTime or qualitative scale members.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class ZAxis3DTriggerExtension : Axis3DBaseTriggerExtension
    {
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ZAxis3D), "NumericScaleOptions")]
        public ContinuousNumericScaleOptions NumericScaleOptions
        {
            // Typed as ContinuousNumericScaleOptions, which is narrower than the
            // NumericScaleOptionsBase member of ArgumentAxis3DTriggerExtension.
            get { return this.GetValue<ContinuousNumericScaleOptions>(ZAxis3D.NumericScaleOptionsProperty, typeof(ZAxis3D)); }
            set { SetValue(ZAxis3D.NumericScaleOptionsProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ZAxis3D), "AlwaysShowZeroLevel")]
        public Boolean AlwaysShowZeroLevel
        {
            get { return this.GetValue<Boolean>(ZAxis3D.AlwaysShowZeroLevelProperty, typeof(ZAxis3D)); }
            set { SetValue(ZAxis3D.AlwaysShowZeroLevelProperty, value); }
        }
    }
}

/*
 * Builds the Z axis style on Axis3DBaseStyle rather than ArgumentAxis3DStyle, so it gets the
 * crosshair members but none of the DateTime or qualitative scale members. It adds
 * NumericScaleOptions, typed as ContinuousNumericScaleOptions, and AlwaysShowZeroLevel. Each is
 * paired with a MarkupExtension _Source member keyed on the same ZAxis3D field.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class ZAxis3DStyle : DevExpress.Xpf.Charts.TypedStyles.Axis3DBaseStyle
    {
        /// <summary>
        /// Returns ZAxis3D in place of the Axis3DBase answer of the base style.
        /// </summary>
        protected override Type GetTargetType()
        {
            return typeof(ZAxis3D);
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ZAxis3D), "NumericScaleOptions")]
        public ContinuousNumericScaleOptions NumericScaleOptions
        {
            // Keyed on ZAxis3D.NumericScaleOptionsProperty, not on the ArgumentAxis3D field of the
            // same name that the argument axis styles use.
            get { return this.GetValue<ContinuousNumericScaleOptions>(ZAxis3D.NumericScaleOptionsProperty, typeof(ZAxis3D)); }
            set { SetValue(ZAxis3D.NumericScaleOptionsProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ZAxis3D), "NumericScaleOptions")]
        public System.Windows.Markup.MarkupExtension NumericScaleOptions_Source
        {
            get { return GetSource_(ZAxis3D.NumericScaleOptionsProperty); }
            set { SetSource(ZAxis3D.NumericScaleOptionsProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ZAxis3D), "AlwaysShowZeroLevel")]
        public Boolean AlwaysShowZeroLevel
        {
            // A Boolean member, so a binding or resource reference for it goes through
            // AlwaysShowZeroLevel_Source.
            get { return this.GetValue<Boolean>(ZAxis3D.AlwaysShowZeroLevelProperty, typeof(ZAxis3D)); }
            set { SetValue(ZAxis3D.AlwaysShowZeroLevelProperty, value); }
        }

        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(ZAxis3D), "AlwaysShowZeroLevel")]
        public System.Windows.Markup.MarkupExtension AlwaysShowZeroLevel_Source
        {
            get { return GetSource_(ZAxis3D.AlwaysShowZeroLevelProperty); }
            set { SetSource(ZAxis3D.AlwaysShowZeroLevelProperty, value); }
        }
    }
}

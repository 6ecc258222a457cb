/*
 * Exposes the date-time and numeric scale options of AxisY3D and its AlwaysShowZeroLevel flag as
 * typed style members. Each typed member is paired with a MarkupExtension _Source member keyed by
 * the same dependency property. Typed reads call GetValue with the key and typeof(AxisY3D), and
 * typed writes call SetValue. The source forms call GetSource_ and SetSource.
 */
using System;
using System.Windows;
using System.Windows.Controls;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AxisY3DStyle : Axis3DStyle {
        /// <summary>
        /// Reports AxisY3D as the target type, the owner of all the property keys below.
        /// </summary>
        protected override Type GetTargetType() { return typeof(AxisY3D); }
        /// <summary>
        /// Typed as ContinuousDateTimeScaleOptions rather than a base options type, so only that
        /// class or a subclass of it can be assigned through this member. AxisX3DStyle accepts any
        /// DateTimeScaleOptionsBase here.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisY3D), "DateTimeScaleOptions")]
        public ContinuousDateTimeScaleOptions DateTimeScaleOptions {
            get { return GetValue<ContinuousDateTimeScaleOptions>(AxisY3D.DateTimeScaleOptionsProperty, typeof(AxisY3D)); }
            set { SetValue(AxisY3D.DateTimeScaleOptionsProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisY3D), "DateTimeScaleOptions")]
        public System.Windows.Markup.MarkupExtension DateTimeScaleOptions_Source {
            get { return GetSource_(AxisY3D.DateTimeScaleOptionsProperty); }
            set { SetSource(AxisY3D.DateTimeScaleOptionsProperty, value); }
        }
        /// <summary>
        /// Narrowed in the same way to ContinuousNumericScaleOptions, where the X axis style takes
        /// NumericScaleOptionsBase.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisY3D), "NumericScaleOptions")]
        public ContinuousNumericScaleOptions NumericScaleOptions {
            get { return GetValue<ContinuousNumericScaleOptions>(AxisY3D.NumericScaleOptionsProperty, typeof(AxisY3D)); }
            set { SetValue(AxisY3D.NumericScaleOptionsProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisY3D), "NumericScaleOptions")]
        public System.Windows.Markup.MarkupExtension NumericScaleOptions_Source {
            get { return GetSource_(AxisY3D.NumericScaleOptionsProperty); }
            set { SetSource(AxisY3D.NumericScaleOptionsProperty, value); }
        }
        /// <summary>
        /// Unlike the option members, this is a value type, so the getter yields a bool and never
        /// null.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisY3D), "AlwaysShowZeroLevel")]
        public bool AlwaysShowZeroLevel {
            get { return GetValue<bool>(AxisY3D.AlwaysShowZeroLevelProperty, typeof(AxisY3D)); }
            set { SetValue(AxisY3D.AlwaysShowZeroLevelProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisY3D), "AlwaysShowZeroLevel")]
        public System.Windows.Markup.MarkupExtension AlwaysShowZeroLevel_Source {
            get { return GetSource_(AxisY3D.AlwaysShowZeroLevelProperty); }
            set { SetSource(AxisY3D.AlwaysShowZeroLevelProperty, value); }
        }
    }
}

/*
 * Strongly typed wrappers let styles and triggers set the scale-option and zero-level properties
 * of AxisY2D by name. Each property forwards to the inherited GetValue/SetValue, keyed by the
 * matching AxisY2D dependency-property field, so the style and trigger classes address the same
 * underlying properties. The style class also pairs every value property with a _Source twin. That
 * twin stores a MarkupExtension through GetSource_/SetSource under the same key. The trigger class
 * exposes only the plain value properties.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    using System.ComponentModel;
    using DevExpress.Xpf.Charts;
    using DevExpress.Xpf.TypedStyles;
    public class AxisY2DStyle : Axis2DStyle {   
        /// <summary>
        /// SecondaryAxisY2DStyle overrides this, so the inherited property set applies to a
        /// different axis type.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Charts.AxisY2D); }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisY2D), "DateTimeScaleOptions")]
        [System.ComponentModel.Category("Behavior")]
        public ContinuousDateTimeScaleOptions DateTimeScaleOptions { 
            // The generic argument fixes the returned type, and typeof(AxisY2D) is passed as the
            // owner alongside the property key.
            get { return GetValue<ContinuousDateTimeScaleOptions>(AxisY2D.DateTimeScaleOptionsProperty, typeof(AxisY2D)); } 
            set { SetValue(AxisY2D.DateTimeScaleOptionsProperty, value); } 
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisY2D), "DateTimeScaleOptions")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension DateTimeScaleOptions_Source { 
            // Uses the same key as DateTimeScaleOptions but returns the stored markup extension
            // rather than a plain value.
            get { return GetSource_(AxisY2D.DateTimeScaleOptionsProperty); } 
            set { SetSource(AxisY2D.DateTimeScaleOptionsProperty, value); } 
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisY2D), "NumericScaleOptions")]
        [System.ComponentModel.Category("Behavior")]
        public ContinuousNumericScaleOptions NumericScaleOptions { 
            // Same pattern as DateTimeScaleOptions, keyed by the numeric scale-options property of
            // AxisY2D.
            get { return GetValue<ContinuousNumericScaleOptions>(AxisY2D.NumericScaleOptionsProperty, typeof(AxisY2D)); } 
            set { SetValue(AxisY2D.NumericScaleOptionsProperty, value); } 
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisY2D), "NumericScaleOptions")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension NumericScaleOptions_Source { 
            // Markup-extension counterpart of NumericScaleOptions, sharing its
            // AlwaysShowZeroLevel-independent key AxisY2D.NumericScaleOptionsProperty.
            get { return GetSource_(AxisY2D.NumericScaleOptionsProperty); } 
            set { SetSource(AxisY2D.NumericScaleOptionsProperty, value); } 
        }

        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisY2D), "AlwaysShowZeroLevel")]
        public bool AlwaysShowZeroLevel { 
            // Typed as bool, so this getter returns the result of GetValue<bool> directly.
            get { return GetValue<bool>(AxisY2D.AlwaysShowZeroLevelProperty, typeof(AxisY2D)); } 
            set { SetValue(AxisY2D.AlwaysShowZeroLevelProperty, value); } 
        }

        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisY2D), "AlwaysShowZeroLevel")]
        public System.Windows.Markup.MarkupExtension AlwaysShowZeroLevel_Source { 
            get { return GetSource_(AxisY2D.AlwaysShowZeroLevelProperty); } 
            set { SetSource(AxisY2D.AlwaysShowZeroLevelProperty, value); } 
        }
    }
    public class AxisY2DTriggerExtension : Axis2DTriggerExtension {
        /// <summary>
        /// These properties repeat the style's value properties with identical keys, so a trigger
        /// targets the same AxisY2D properties that the style sets.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisY2D), "DateTimeScaleOptions")]
        [System.ComponentModel.Category("Behavior")]
        public ContinuousDateTimeScaleOptions DateTimeScaleOptions { 
            get { return GetValue<ContinuousDateTimeScaleOptions>(AxisY2D.DateTimeScaleOptionsProperty, typeof(AxisY2D)); } 
            set { SetValue(AxisY2D.DateTimeScaleOptionsProperty, value); } 
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisY2D), "NumericScaleOptions")]
        [System.ComponentModel.Category("Behavior")]
        public ContinuousNumericScaleOptions NumericScaleOptions { 
            get { return GetValue<ContinuousNumericScaleOptions>(AxisY2D.NumericScaleOptionsProperty, typeof(AxisY2D)); } 
            set { SetValue(AxisY2D.NumericScaleOptionsProperty, value); } 
        }

        [System.ComponentModel.Category("Behavior")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Charts.AxisY2D), "AlwaysShowZeroLevel")]
        public bool AlwaysShowZeroLevel { 
            get { return GetValue<bool>(AxisY2D.AlwaysShowZeroLevelProperty, typeof(AxisY2D)); } 
            set { SetValue(AxisY2D.AlwaysShowZeroLevelProperty, value); } 
        }
    }
}

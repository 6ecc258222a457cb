/*
 * Exposes three scale-option dependency properties of AxisX3D to style authors, each as a typed
 * value and as a MarkupExtension twin. The typed members go through the inherited GetValue and
 * SetValue with the AxisX3D property key, and the getter also passes typeof(AxisX3D). Each _Source
 * member uses GetSource_ and SetSource with the same key. Each typed member and its _Source twin
 * carry identical Category and DXTypedStyleDescription attributes.
 */
using System;
using System.Windows;
using System.Windows.Controls;
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AxisX3DStyle : Axis3DStyle {
        /// <summary>
        /// Reports AxisX3D as the target type, matching the owner of every property key used below.
        /// </summary>
        protected override Type GetTargetType() { return typeof(AxisX3D); }
        /// <summary>
        /// Typed as DateTimeScaleOptionsBase, so any subclass of that options type can be assigned.
        /// AxisY3DStyle narrows the same member to ContinuousDateTimeScaleOptions.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisX3D), "DateTimeScaleOptions")]
        public DateTimeScaleOptionsBase DateTimeScaleOptions {
            get { return GetValue<DateTimeScaleOptionsBase>(AxisX3D.DateTimeScaleOptionsProperty, typeof(AxisX3D)); }
            set { SetValue(AxisX3D.DateTimeScaleOptionsProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisX3D), "DateTimeScaleOptions")]
        public System.Windows.Markup.MarkupExtension DateTimeScaleOptions_Source {
            get { return GetSource_(AxisX3D.DateTimeScaleOptionsProperty); }
            set { SetSource(AxisX3D.DateTimeScaleOptionsProperty, value); }
        }
        /// <summary>
        /// Also typed as a base options type, NumericScaleOptionsBase, so any derived numeric
        /// options object compiles here.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisX3D), "NumericScaleOptions")]
        public NumericScaleOptionsBase NumericScaleOptions {
            get { return GetValue<NumericScaleOptionsBase>(AxisX3D.NumericScaleOptionsProperty, typeof(AxisX3D)); }
            set { SetValue(AxisX3D.NumericScaleOptionsProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisX3D), "NumericScaleOptions")]
        public System.Windows.Markup.MarkupExtension NumericScaleOptions_Source {
            get { return GetSource_(AxisX3D.NumericScaleOptionsProperty); }
            set { SetSource(AxisX3D.NumericScaleOptionsProperty, value); }
        }
        /// <summary>
        /// Qualitative scale options appear only on the X axis style and trigger in these files;
        /// the Y axis classes have no such member.
        /// </summary>
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisX3D), "QualitativeScaleOptions")]
        public QualitativeScaleOptions QualitativeScaleOptions {
            get { return GetValue<QualitativeScaleOptions>(AxisX3D.QualitativeScaleOptionsProperty, typeof(AxisX3D)); }
            set { SetValue(AxisX3D.QualitativeScaleOptionsProperty, value); }
        }
        [System.ComponentModel.Category("Behavior"), DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(AxisX3D), "QualitativeScaleOptions")]
        public System.Windows.Markup.MarkupExtension QualitativeScaleOptions_Source {
            get { return GetSource_(AxisX3D.QualitativeScaleOptionsProperty); }
            set { SetSource(AxisX3D.QualitativeScaleOptionsProperty, value); }
        }
    }
}

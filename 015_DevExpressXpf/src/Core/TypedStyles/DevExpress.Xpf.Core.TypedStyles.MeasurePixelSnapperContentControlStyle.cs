/*
 * Typed style for MeasurePixelSnapperContentControl, built on ContentControlStyle. It reports that
 * control as its target and exposes two of its dependency properties, SnapperType and
 * TranslateContentOnRender, each as a typed member plus a MarkupExtension member suffixed _Source.
 * The typed getters pass the property and typeof(MeasurePixelSnapperContentControl) to GetValue,
 * and the setters call SetValue. The _Source members send the same key to GetSource_ and
 * SetSource.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System;
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using DevExpress.Xpf.Core;

    public class MeasurePixelSnapperContentControlStyle : ContentControlStyle {
        /// <summary>
        /// Replaces the ContentControlStyle answer with the control that declares both property
        /// keys used below.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(MeasurePixelSnapperContentControl);
        }
        /// <summary>
        /// SnapperType is the value type stored under SnapperTypeProperty, and the generic argument
        /// of GetValue matches it.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MeasurePixelSnapperContentControl), "SnapperType")]
        public SnapperType SnapperType {
            get {
                return this.GetValue<SnapperType>(MeasurePixelSnapperContentControl.SnapperTypeProperty, typeof(MeasurePixelSnapperContentControl));
            }
            set {
                SetValue(MeasurePixelSnapperContentControl.SnapperTypeProperty, value);
            }
        }
        /// <summary>
        /// Source form of SnapperTypeProperty. It shares its key and description with SnapperType.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MeasurePixelSnapperContentControl), "SnapperType")]
        public MarkupExtension SnapperType_Source {
            get {
                return GetSource_(MeasurePixelSnapperContentControl.SnapperTypeProperty);
            }
            set {
                SetSource(MeasurePixelSnapperContentControl.SnapperTypeProperty, value);
            }
        }
        /// <summary>
        /// bool on TranslateContentOnRenderProperty. From XAML it takes "True" or "False".
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MeasurePixelSnapperContentControl), "TranslateContentOnRender")]
        public bool TranslateContentOnRender {
            get {
                return this.GetValue<bool>(MeasurePixelSnapperContentControl.TranslateContentOnRenderProperty, typeof(MeasurePixelSnapperContentControl));
            }
            set {
                SetValue(MeasurePixelSnapperContentControl.TranslateContentOnRenderProperty, value);
            }
        }
        /// <summary>
        /// Source form of TranslateContentOnRenderProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MeasurePixelSnapperContentControl), "TranslateContentOnRender")]
        public MarkupExtension TranslateContentOnRender_Source {
            get {
                return GetSource_(MeasurePixelSnapperContentControl.TranslateContentOnRenderProperty);
            }
            set {
                SetSource(MeasurePixelSnapperContentControl.TranslateContentOnRenderProperty, value);
            }
        }
    }
}

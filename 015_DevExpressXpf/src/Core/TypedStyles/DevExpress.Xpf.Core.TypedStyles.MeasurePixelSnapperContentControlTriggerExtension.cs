/*
 * Trigger counterpart of MeasurePixelSnapperContentControlStyle. It offers the same two properties
 * as typed members only, without _Source variants, through the same GetValue and SetValue calls.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using DevExpress.Xpf.Core;

    public class MeasurePixelSnapperContentControlTriggerExtension : ContentControlTriggerExtension {
        /// <summary>
        /// SnapperType value for triggers, keyed on SnapperTypeProperty.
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
        /// bool for triggers, keyed on TranslateContentOnRenderProperty.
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
    }
}

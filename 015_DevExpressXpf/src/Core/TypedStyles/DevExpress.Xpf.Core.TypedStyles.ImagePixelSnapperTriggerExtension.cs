/*
 * Trigger counterpart of ImagePixelSnapperStyle. It exposes only the typed Image member over
 * ImagePixelSnapper.ImageProperty and has no MarkupExtension variant, so triggers here take a
 * plain Image value. The getter and setter call GetValue and SetValue in the same way as the
 * style's.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.TypedStyles;
    using DevExpress.Xpf.Core;

    public class ImagePixelSnapperTriggerExtension : DecoratorTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ImagePixelSnapper), "Image")]
        public Image Image {
            get {
                return this.GetValue<Image>(ImagePixelSnapper.ImageProperty, typeof(ImagePixelSnapper));
            }
            set {
                SetValue(ImagePixelSnapper.ImageProperty, value);
            }
        }
    }
}

/*
 * Typed style for ImagePixelSnapper. It reports that type as its target and exposes
 * ImagePixelSnapper.ImageProperty through two members: a typed Image and a MarkupExtension. The
 * Image getter passes the property and typeof(ImagePixelSnapper) to GetValue, and its setter calls
 * SetValue. The MarkupExtension member passes the same key to GetSource_ and SetSource. Both
 * members address one property, so renaming it means editing both and their attribute strings.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System;
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using System.Windows.TypedStyles;
    using DevExpress.Xpf.Core;

    public class ImagePixelSnapperStyle : DecoratorStyle {
        protected override System.Type GetTargetType() {
            return typeof(ImagePixelSnapper);
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ImagePixelSnapper), "Image")]
        public Image Image {
            get {
                return this.GetValue<Image>(ImagePixelSnapper.ImageProperty, typeof(ImagePixelSnapper));
            }
            set {
                SetValue(ImagePixelSnapper.ImageProperty, value);
            }
        }
        /// <summary>
        /// Both members share ImageProperty and the "Image" description, so values set through
        /// either one land on the same property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ImagePixelSnapper), "Image")]
        public MarkupExtension Image_Source {
            get {
                return GetSource_(ImagePixelSnapper.ImageProperty);
            }
            set {
                SetSource(ImagePixelSnapper.ImageProperty, value);
            }
        }
    }
}

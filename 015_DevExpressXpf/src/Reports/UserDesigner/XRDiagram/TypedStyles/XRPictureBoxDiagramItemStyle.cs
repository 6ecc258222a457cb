/*
 * Extends the shared style for simple XRControl diagram items with the dependency properties of
 * XRPictureBoxDiagramItem. Each property appears as a typed value plus a MarkupExtension source.
 * GetTargetType overrides the base so that the style reports XRPictureBoxDiagramItem as its target
 * instead of whatever the base class returns.
 */
using System;
using System.Drawing;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.XtraPrinting;
using DevExpress.Xpf.Reports.UserDesigner.XRDiagram;

namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    public class XRPictureBoxDiagramItemStyle : SimpleXRControlDiagramItemBaseStyle {
        protected override Type GetTargetType() { return typeof(XRPictureBoxDiagramItem); }
        [DXTypedStyleDescription(typeof(XRPictureBoxDiagramItem), "Image")]
        public Image Image {
            get { return GetValue<Image>(XRPictureBoxDiagramItem.ImageProperty, typeof(XRPictureBoxDiagramItem)); }
            set { SetValue(XRPictureBoxDiagramItem.ImageProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRPictureBoxDiagramItem), "Image")]
        public MarkupExtension Image_Source {
            get { return GetSource_(XRPictureBoxDiagramItem.ImageProperty); }
            set { SetSource(XRPictureBoxDiagramItem.ImageProperty, value); }
        }
        /// <summary>
        /// ImageUrl is a separate string dependency property. A style can set it and Image
        /// independently, and this class does not decide which one the item uses.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRPictureBoxDiagramItem), "ImageUrl")]
        public string ImageUrl {
            get { return GetValue<string>(XRPictureBoxDiagramItem.ImageUrlProperty, typeof(XRPictureBoxDiagramItem)); }
            set { SetValue(XRPictureBoxDiagramItem.ImageUrlProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRPictureBoxDiagramItem), "ImageUrl")]
        public MarkupExtension ImageUrl_Source {
            get { return GetSource_(XRPictureBoxDiagramItem.ImageUrlProperty); }
            set { SetSource(XRPictureBoxDiagramItem.ImageUrlProperty, value); }
        }
        /// <summary>
        /// ShowIcon is a bool flag with its own source twin, like the other pairs.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRPictureBoxDiagramItem), "ShowIcon")]
        public bool ShowIcon {
            get { return GetValue<bool>(XRPictureBoxDiagramItem.ShowIconProperty, typeof(XRPictureBoxDiagramItem)); }
            set { SetValue(XRPictureBoxDiagramItem.ShowIconProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRPictureBoxDiagramItem), "ShowIcon")]
        public MarkupExtension ShowIcon_Source {
            get { return GetSource_(XRPictureBoxDiagramItem.ShowIconProperty); }
            set { SetSource(XRPictureBoxDiagramItem.ShowIconProperty, value); }
        }
        /// <summary>
        /// Sizing takes an ImageSizeMode value from DevExpress.XtraPrinting. Because it is a value
        /// type, GetValue&lt;ImageSizeMode&gt; cannot return null.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRPictureBoxDiagramItem), "Sizing")]
        public ImageSizeMode Sizing {
            get { return GetValue<ImageSizeMode>(XRPictureBoxDiagramItem.SizingProperty, typeof(XRPictureBoxDiagramItem)); }
            set { SetValue(XRPictureBoxDiagramItem.SizingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRPictureBoxDiagramItem), "Sizing")]
        public MarkupExtension Sizing_Source {
            get { return GetSource_(XRPictureBoxDiagramItem.SizingProperty); }
            set { SetSource(XRPictureBoxDiagramItem.SizingProperty, value); }
        }
    }
}

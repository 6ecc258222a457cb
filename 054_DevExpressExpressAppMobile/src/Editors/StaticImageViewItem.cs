/*
 * Renders a static image from the model as a mobile Image control whose source is the named image
 * encoded as base64 by ImageHelper, with all four margins set to zero and automatic width and
 * height.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Mobile.Editors {
    public class StaticImageViewItem : StaticImage {
        public StaticImageViewItem(IModelStaticImage model, Type objectType)
            : base(model, objectType) {
        }
        protected override Object CreateControlCore() {
            Image image = new Image();
            image.Src = ImageHelper.GetImageBase64(ImageName);
            image.AddStyle("marginTop", "0px");
            image.AddStyle("marginBottom", "0px");
            image.AddStyle("marginLeft", "0px");
            image.AddStyle("marginRight", "0px");
            image.AddStyle("width", "auto");
            image.AddStyle("height", "auto");
            return image;
        }
        /// <summary>
        /// Narrows the base Control to the dictionary form; the cast throws if base.Control holds
        /// any other type.
        /// </summary>
        new public Dictionary<String, Object> Control {
            get { return (Dictionary<String, Object>)base.Control; }
        }
    }
}

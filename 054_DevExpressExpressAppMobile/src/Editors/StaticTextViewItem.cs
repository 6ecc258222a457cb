/*
 * Renders static text as a mobile Label that sends the text without encoding and with no padding.
 * The color and font-style properties return fixed defaults, and their setters and reset methods
 * do nothing, so colors or styles set in the model have no effect on this item.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Web;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Mobile.Localization;
using DevExpress.ExpressApp.Mobile.MobileModel;
using DevExpress.ExpressApp.Model;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Mobile.Editors {
    public class StaticTextViewItem : StaticText {
        public StaticTextViewItem(IModelStaticText model, Type objectType) : base(model, objectType) { }
        protected override System.Drawing.Color BackColor {
            get {
                return System.Drawing.Color.Empty;
            }
            set {
            }
        }
        protected override System.Drawing.Color FontColor {
            get {
                return System.Drawing.Color.Empty;
            }
            set {
            }
        }
        protected override System.Drawing.FontStyle FontStyle {
            get {
                return System.Drawing.FontStyle.Regular;
            }
            set {
            }
        }
        protected override void ResetBackColor() {}
        protected override void ResetFontColor() {}
        protected override void ResetFontStyle() {}
        protected override Object CreateControlCore() {
            Label label = new Label();
            label.Text = this.Text;
            // With encoding turned off, markup in the static text reaches the client as markup
            // instead of escaped characters.
            label.Encode = false;
            label.AddStyle("padding", "0px");
            return label;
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

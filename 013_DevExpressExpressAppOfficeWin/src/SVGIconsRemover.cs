/*
 * Removes SVG icons from RichEditControl popup menus, and can run code while default SVG images
 * are turned off globally. A static Active flag gates every entry point. When it is false, nothing
 * is attached and Execute only calls the delegate. AttachRemover hooks a control's
 * PopupMenuShowing, so each menu is stripped as it opens.
 */
using System;
using DevExpress.ExpressApp.Utils;
using DevExpress.Utils;
using DevExpress.Utils.Menu;
using DevExpress.XtraEditors;
using DevExpress.XtraRichEdit;
using DevExpress.XtraRichEdit.Menu;

namespace DevExpress.ExpressApp.Office.Win {
    internal class SVGIconsRemover {
        /// <summary>
        /// Static, so one setting applies to every control in the process.
        /// </summary>
        static bool active = true;
        public static bool Active {
            get { return active; }
            set { active = value; }
        }
        public static void AttachRemover(RichEditControl control) {
            if(Active) {
                SVGIconsRemover remover = new SVGIconsRemover();
                remover.Attach(control);
            }
        }
        public static T Execute<T>(Func<T> action) {
            if(Active) {
                // The global setting is saved here and restored in finally, so it comes back even
                // when the action throws.
                DefaultBoolean prevSvgImagesSetting = WindowsFormsSettings.AllowDefaultSvgImages;
                WindowsFormsSettings.AllowDefaultSvgImages = DefaultBoolean.False;
                try {
                    return action();
                } finally {
                    WindowsFormsSettings.AllowDefaultSvgImages = prevSvgImagesSetting;
                }
            } else {
                return action();
            }
        }
        public void Attach(RichEditControl control) {
            if(Active) {
                Guard.ArgumentNotNull(control, "RichEditControl");
                // Removing the handler first keeps repeated Attach calls on one instance from
                // adding it twice.
                control.PopupMenuShowing -= Control_PopupMenuShowing;
                control.PopupMenuShowing += Control_PopupMenuShowing;
            }
        }
        void Control_PopupMenuShowing(object sender, PopupMenuShowingEventArgs e) {
            RemoveSVGIcons(e.Menu);
        }
        internal static void RemoveSVGIcons(RichEditPopupMenu menu) {
            foreach(DXMenuItem item in menu.Items) {
                 item.ImageOptions.SvgImage = null;
                 // The size is reset along with the image, so the item keeps no SVG sizing.
                 item.ImageOptions.SvgImageSize = System.Drawing.Size.Empty;
            }
        }
    }
}

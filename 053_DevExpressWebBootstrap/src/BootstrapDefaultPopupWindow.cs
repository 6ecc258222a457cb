/*
 * Popup window for a given popup control that overrides the base factories to build plain
 * ContentControlCollection and ContentControl instances for its content.
 */
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapDefaultPopupWindow : DevExpress.Web.Internal.DefaultPopupWindow {
        public BootstrapDefaultPopupWindow(ASPxPopupControlBase popupControl)
            : base(popupControl) {
        }
        /// <summary>
        /// The collection is created around ownerControl, so that control owns the content
        /// controls.
        /// </summary>
        protected override ContentControlCollection CreateContentControlCollection(System.Web.UI.Control ownerControl) {
            return new ContentControlCollection(ownerControl);
        }
        protected override ContentControl CreateContentControl() {
            return new ContentControl();
        }
    }
}

/*
 * Keeps a popup's refresh-parent-on-close setting equal to the validation results object's
 * HighlightErrors flag. On activation the flag is copied and PropertyChanged is subscribed, and
 * the handler copies the flag again whenever HighlightErrors changes. Outside a popup window
 * nothing is set or subscribed.
 */
using System.ComponentModel;
using DevExpress.ExpressApp.Validation.AllContextsView;
using DevExpress.ExpressApp.Web;
namespace DevExpress.ExpressApp.Validation.Web {
    public class WebValidationResultsController : ObjectViewController<DetailView, ValidationResults> {
        private void obj_PropertyChanged(object sender, PropertyChangedEventArgs e) {
            if (e.PropertyName == "HighlightErrors") {
                if (Frame as PopupWindow != null) {
                   ((PopupWindow)Frame).RefreshParentWindowOnCloseButtonClick = ViewCurrentObject.HighlightErrors;
                }
            }
        }
        protected override void OnActivated() {
            base.OnActivated();
            if (Frame as PopupWindow != null) {
                ((PopupWindow)Frame).RefreshParentWindowOnCloseButtonClick = ViewCurrentObject.HighlightErrors;
                ViewCurrentObject.PropertyChanged += new PropertyChangedEventHandler(obj_PropertyChanged);
            }
        }
        protected override void OnDeactivated() {
            // Removing a handler that was never added is a no-op, so this unconditional
            // unsubscribe is harmless when the frame was not a popup.
            ViewCurrentObject.PropertyChanged -= new PropertyChangedEventHandler(obj_PropertyChanged);
            base.OnDeactivated();
        }
    }
}

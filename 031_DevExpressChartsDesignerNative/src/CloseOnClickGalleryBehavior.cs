/*
 * Closes the popup container on any mouse-up anywhere inside it, so a click on a gallery item
 * dismisses the popup; the handler is attached and detached together with the behavior.
 */
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.Bars;
using System.Windows.Controls.Primitives;
using System.Windows.Input;

namespace DevExpress.Charts.Designer.Native {
    class CloseOnClickGalleryBehavior : Behavior<PopupControlContainer> {
        void AssociatedObject_MouseUp(object sender, MouseButtonEventArgs e) {
            AssociatedObject.IsOpen = false;
        }
        protected override void OnAttached() {
            AssociatedObject.MouseUp += AssociatedObject_MouseUp;
        }
        protected override void OnDetaching() {
            AssociatedObject.MouseUp -= AssociatedObject_MouseUp;
        }
    }
}

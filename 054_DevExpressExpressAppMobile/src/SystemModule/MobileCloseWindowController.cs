/*
 * Pushes a mobile window's IsClosed state to its client view model when the window closes. Window
 * and Frame are cast to MobileWindow, so the controller only works in mobile windows. The Closed
 * handler is attached on activation and removed on deactivation.
 */
using System;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Mobile.MobileModel;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileCloseWindowController : WindowController {
        protected override void OnActivated() {
            base.OnActivated();
            ((MobileWindow)Window).Closed += MobileCloseWindowController_Closed;
        }

        private void MobileCloseWindowController_Closed(object sender, EventArgs e) {
            ViewModelManager viewModelManager = (Frame as MobileWindow).ViewModelManager;
            // The property is registered before its value is set, so the update has a property to
            // write to.
            ModelProperty property = viewModelManager.RegisterProperty("IsClosed");
            viewModelManager.UpdatePropertyValue(property.Name, (Frame as MobileWindow).IsClosed);
        }

        protected override void OnDeactivated() {
            base.OnDeactivated();
            ((MobileWindow)Window).Closed -= MobileCloseWindowController_Closed;
        }
    }
}

/*
 * Sets the window template's caption to the application name each time the window's template
 * changes while the controller is active. A null template is skipped.
 */
using System;
using DevExpress.ExpressApp.Layout;
using DevExpress.ExpressApp.Templates;
namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileLogonWindowTemplateController : WindowController {
        protected override void OnActivated() {
            base.OnActivated();
            Window.TemplateChanged += Window_TemplateChanged;
        }
        protected override void OnDeactivated() {
            base.OnDeactivated();
            Window.TemplateChanged -= Window_TemplateChanged;
        }
        private void Window_TemplateChanged(object sender, EventArgs e) {
            UpdateWindowCaption();
        }
        /// <summary>
        /// This runs only on a template change, so a template that is already present at activation
        /// keeps its caption until it is replaced.
        /// </summary>
        protected virtual void UpdateWindowCaption() {
            if(Window.Template != null) {
                Window.Template.SetCaption(Application.ApplicationName);
            }
        }
    }
}

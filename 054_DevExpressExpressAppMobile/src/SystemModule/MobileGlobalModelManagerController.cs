/*
 * Registers three global view model properties once the main window activates. "ServiceUrl"
 * (string) and "authenticated" (boolean) are marked Persistent. "refreshViewOnLoad" (boolean) is
 * not. Only the main window is targeted, so other windows register nothing.
 */
using System;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Mobile.MobileModel;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileGlobalModelManagerController : WindowController {
        public MobileGlobalModelManagerController() {
            TargetWindowType = WindowType.Main;
        }
        protected override void OnActivated() {
            base.OnActivated();
            GlobalModelManager gm = ((MobileApplication)Application).GlobalModelManager;
            gm.RegisterProperty(new ModelProperty() {
                Name = "ServiceUrl",
                Persistent = true,
                Type = "string",
            });
            gm.RegisterProperty(new ModelProperty() {
                Name = "authenticated",
                Persistent = true,
                Type = "boolean",
            });
            gm.RegisterProperty(new ModelProperty() {
                Name = "refreshViewOnLoad",
                Type = "boolean",
            });
        }
    }
}

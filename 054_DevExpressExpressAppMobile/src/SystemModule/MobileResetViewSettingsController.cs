/*
 * Keeps the reset-view-settings controller inactive on mobile by setting its MobileDisable
 * activity key to false at construction.
 */
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.SystemModule;
namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class MobileResetViewSettingsController : ResetViewSettingsController {
        public MobileResetViewSettingsController() {
            Active["MobileDisable"] = false;
        }
    }
}

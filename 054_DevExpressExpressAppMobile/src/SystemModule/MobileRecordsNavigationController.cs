/*
 * Keeps the standard records navigation controller inactive in mobile applications by setting an
 * Active key to false when it is constructed.
 */
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Actions;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Editors;
namespace DevExpress.ExpressApp.Mobile.SystemModule{
    public class MobileRecordsNavigationController : RecordsNavigationController{
        public MobileRecordsNavigationController() {
            Active.SetItemValue("IsSupportedMobileApplication", false);
        }
    }
}

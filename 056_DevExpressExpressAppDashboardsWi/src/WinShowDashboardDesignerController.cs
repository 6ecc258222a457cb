/*
 * Controller that gives other controllers in the frame access to the dashboard designer. Both
 * ShowDesigner overloads and GetDashboardData forward to one DashboardDesignerManager, with the
 * shorter overload passing null as the dashboard. That manager is created from the application on
 * first access unless one was assigned through the property. GetDashboardData is called after
 * ShowDesigner on the same controller, as the new-dashboard controller does.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using System;
    using DevExpress.ExpressApp.Actions;
    using DevExpress.Persistent.Base;

    public class WinShowDashboardDesignerController : ViewController {
        DashboardDesignerManager dashboardDesignerManager;

        public void ShowDesigner(IObjectSpace objectSpace, Type dashboardDataType) {
            DashboardDesignerManager.ShowDesigner(objectSpace, dashboardDataType, null);
        }
        public void ShowDesigner(IObjectSpace objectSpace, Type dashboardDataType, IDashboardData dashboardData) {
            DashboardDesignerManager.ShowDesigner(objectSpace, dashboardDataType, dashboardData);
        }

        public IDashboardData GetDashboardData() {
            return DashboardDesignerManager.GetDashboardData();
        }

        public DashboardDesignerManager DashboardDesignerManager {
            get {
                if(dashboardDesignerManager == null) {
                    dashboardDesignerManager = new DashboardDesignerManager(this.Application);
                }
                return dashboardDesignerManager;
            }
            set { dashboardDesignerManager = value; }
        }
    }
}

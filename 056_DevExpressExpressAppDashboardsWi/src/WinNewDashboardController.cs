/*
 * Replaces default creation of IDashboardData objects with a designer session. For a type
 * assignable to IDashboardData, the designer controller from the frame is shown for the new
 * object's object space and type. The data it returns becomes the new object. Other types are not
 * handled here.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using DevExpress.ExpressApp.SystemModule;
    using DevExpress.Persistent.Base;

    public class WinNewDashboardController : NewDashboardController {
        protected override void ProcessObjectCreating(ObjectCreatingEventArgs e) {
            if(typeof(IDashboardData).IsAssignableFrom(e.ObjectType)) {
                CreateNewDashboard(e);
            }
        }

        void CreateNewDashboard(ObjectCreatingEventArgs e) {
            WinShowDashboardDesignerController dashboardDesignerController = Frame.GetController<WinShowDashboardDesignerController>();
            IDashboardData dashboardData = null;
            if(dashboardDesignerController != null) {
                dashboardDesignerController.ShowDesigner(e.ObjectSpace, e.ObjectType);
                dashboardData = dashboardDesignerController.GetDashboardData();
            }

            // A missing controller, or no data from the designer, cancels creation and disposes
            // the object space made for it.
            if(dashboardData == null) {
                e.Cancel = true;
                e.DisposeObjectSpaceOnCancel = true;
                return;
            }

            e.NewObject = dashboardData;
            View.ObjectSpace.Refresh();
        }
    }
}

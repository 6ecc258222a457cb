/*
 * View controller for views of IDashboardData objects that adds an Edit-category action opening
 * the dashboard designer for the one selected object. On execute it finds
 * WinShowDashboardDesignerController in the same frame. It passes that controller the view's
 * object space, the dashboard data type from DashboardsModule and the current dashboard, then
 * refreshes the object space. Nothing happens if that controller is absent from the frame.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using DevExpress.ExpressApp.Actions;
    using DevExpress.ExpressApp.SystemModule;
    using DevExpress.Persistent.Base;

    public partial class WinEditDashboardController : ViewController {
        public const string ShowDesignerActionId = "ShowDashboardDesigner";
        SimpleAction showDesignerAction;

        void CreateShowDashboardDesignerAction() {
            showDesignerAction = new SimpleAction(this, ShowDesignerActionId, PredefinedCategory.Edit);
            ShowDesignerAction.SelectionDependencyType = SelectionDependencyType.RequireSingleObject;
            ShowDesignerAction.ImageName = "Action_Dashboard_ShowDesigner";
            ShowDesignerAction.Execute += ShowDesignerAction_Execute;
        }
        void ShowDesignerAction_Execute(object sender, SimpleActionExecuteEventArgs e) {
            WinShowDashboardDesignerController dashboardDesignerController = Frame.GetController<WinShowDashboardDesignerController>();
            if(dashboardDesignerController != null) {
                dashboardDesignerController.ShowDesigner(View.ObjectSpace, DashboardsModule.FindDashboardDataType(Application), GetDashboardData());
                ObjectSpace.Refresh();
            }
        }

        protected IDashboardData GetDashboardData() {
            object current = View.CurrentObject;
            // These record types are not the business object itself, so the object is fetched
            // through the object space. Any other object is cast directly and gives null if it
            // does not implement IDashboardData.
            if(current is XafDataViewRecord || current is XafInstantFeedbackRecord) {
                return View.ObjectSpace.GetObject(current) as IDashboardData;
            }
            return current as IDashboardData;
        }

        protected override void OnActivated() {
            base.OnActivated();
            UpdateActionState();
        }

        public WinEditDashboardController() {
            TargetObjectType = typeof(IDashboardData);
            CreateShowDashboardDesignerAction();
        }

        public SimpleAction ShowDesignerAction {
            get {
                return showDesignerAction;
            }
        }
    }
}

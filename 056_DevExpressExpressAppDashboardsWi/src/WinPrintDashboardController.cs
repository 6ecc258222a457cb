/*
 * Controller for the dashboard viewer detail view that provides a Print Preview action on Ctrl+P.
 * The action shows the preview of the first dashboard viewer item in the view. While active, it
 * switches off the frame's PrintingController under the key "DashboardAction". It switches that
 * controller back on when deactivated, so only this print action is offered for the dashboard
 * view.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using DevExpress.DashboardWin;
    using DevExpress.ExpressApp.Actions;
    using DevExpress.ExpressApp.Win.SystemModule;
    using DevExpress.XtraBars.Ribbon;

    public class WinPrintDashboardController : ViewController<DetailView> {
        public const string PrintActionId = "PrintDashboard";
        SimpleAction printAction;

        void InitPrintAction() {
            printAction = new SimpleAction(this, PrintActionId, DevExpress.Persistent.Base.PredefinedCategory.Print);
            PrintAction.Caption = "Print Preview...";
            PrintAction.Shortcut = "CtrlP";
            PrintAction.ToolTip = "Print Preview";
            PrintAction.ImageName = "MenuBar_PrintPreview";
            PrintAction.Execute += PrintAction_OnExecute;
        }
        bool IsStandardFormStyle() {
            // Standard form style gets the plain preview; any other style, or options that are not
            // IModelOptionsWin, gets the ribbon preview.
            return Application.Model.Options is IModelOptionsWin && ((IModelOptionsWin)Application.Model.Options).FormStyle == RibbonFormStyle.Standard;
        }
        void ShowPrintPreview(DashboardViewer viewer) {
            if(IsStandardFormStyle()) {
                viewer.ShowPrintPreview();
            }
            else {
                viewer.ShowRibbonPrintPreview();
            }
        }
        void PrintAction_OnExecute(object sender, SimpleActionExecuteEventArgs e) {
            var dashboardViewerItems = View.GetItems<WinDashboardViewerViewItem>(); ;
            // With no viewer item in the view, the action does nothing.
            var viewer = dashboardViewerItems.Count > 0 ? dashboardViewerItems[0].Viewer : null;
            if(viewer != null) {
                ShowPrintPreview(viewer);
            }
        }
        protected override void OnActivated() {
            base.OnActivated();
            var printingController = Frame.GetController<PrintingController>();
            if(printingController != null) {
                // Active is a keyed set of reasons, so this entry only adds one reason to stay
                // off. The same key in OnDeactivated clears it without touching other keys.
                printingController.Active["DashboardAction"] = false;
            }
        }

        protected override void OnDeactivated() {
            var printingController = Frame.GetController<PrintingController>();
            if(printingController != null) {
                printingController.Active["DashboardAction"] = true;
            }
            base.OnDeactivated();
        }

        public WinPrintDashboardController() {
            InitPrintAction();
            this.TargetViewId = "DashboardViewer_DetailView";
        }

        public SimpleAction PrintAction { get { return printAction; } }
    }
}

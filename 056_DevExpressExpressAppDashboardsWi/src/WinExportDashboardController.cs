/*
 * Controller for the dashboard viewer detail view that adds an Export action offering PDF, image
 * and XLSX. The constructor creates the single-choice action and adds one item per supported
 * format, with its caption, its image and the ExportTarget as the item's data. It also limits the
 * controller to the view with id DashboardViewer_DetailView. Choosing an item casts its data back
 * to ExportTarget and opens the matching export form of the first dashboard viewer item in the
 * view.
 */
namespace DevExpress.ExpressApp.Dashboards.Win {
    using System.Collections.Generic;
    using DevExpress.DashboardCommon;
    using DevExpress.ExpressApp.Actions;
    using DevExpress.ExpressApp.Utils;
    using DevExpress.Persistent.Base;
    using DevExpress.XtraPrinting;

    public class WinExportDashboardController : ViewController<DetailView> {
        public const string ExportActionId = "ExportDashboard";
        /// <summary>
        /// The order here sets the item order. A format added here also needs its own branch in
        /// Export, or choosing it does nothing.
        /// </summary>
        List<ExportTarget> supportedExportFormats = new List<ExportTarget>() {
            ExportTarget.Pdf,
 ExportTarget.Image,
 ExportTarget.Xlsx
        };
        SingleChoiceAction exportAction;
        void InitExportAction() {
            exportAction = new SingleChoiceAction(this, ExportActionId, PredefinedCategory.Export);
            ExportAction.Caption = "Export to";
            ExportAction.ImageName = "MenuBar_Export";
            ExportAction.SelectionDependencyType = SelectionDependencyType.Independent;
            ExportAction.ItemType = SingleChoiceActionItemType.ItemIsMode;
            ExportAction.Execute += ExportAction_OnExecute;
            // With an empty item list, the action is deactivated.
            ExportAction.EmptyItemsBehavior = EmptyItemsBehavior.Deactivate;
        }
        void FillExportActionItems() {
            // BeginUpdate and EndUpdate batch the item changes; the finally ends the update even
            // if building an item throws.
            ExportAction.BeginUpdate();
            try {
                ExportAction.Items.Clear();
                foreach(ExportTarget targetFormat in supportedExportFormats) {
                    // "Unknown" is the caption used when the helper has no caption for a format.
                    ChoiceActionItem item = new ChoiceActionItem(ExportTargetHelper.GetCaption(targetFormat, "Unknown"), targetFormat);
                    item.ImageName = ExportTargetHelper.GetImage(targetFormat);
                    ExportAction.Items.Add(item);
                }
            }
            finally {
                ExportAction.EndUpdate();
            }
        }
        void ExportAction_OnExecute(object sender, SingleChoiceActionExecuteEventArgs args) {
            Guard.ArgumentNotNull(args.SelectedChoiceActionItem.Data, "args.SelectedChoiceActionItem.Data");
            // The item data is the ExportTarget stored by FillExportActionItems, so the cast
            // matches it.
            ExportTarget targetFormat = (ExportTarget)args.SelectedChoiceActionItem.Data;
            Export(targetFormat);
        }
        DevExpress.DashboardWin.DashboardViewer GetViewer() {
            IList<WinDashboardViewerViewItem> dashboardViewerItems = View.GetItems<WinDashboardViewerViewItem>();
            if(dashboardViewerItems.Count > 0) {
                // When there are several viewer items, only the first is used.
                return dashboardViewerItems[0].Viewer;
            }
            return null;
        }
        void Export(ExportTarget exportTarget) {
            DevExpress.DashboardWin.DashboardViewer viewer = GetViewer();
            if(exportTarget == ExportTarget.Pdf) {
                viewer.ShowExportForm(DashboardExportFormat.PDF);
            }
            else if(exportTarget == ExportTarget.Image) {
                viewer.ShowExportForm(DashboardExportFormat.Image);
            }
            else if(exportTarget == ExportTarget.Xlsx) {
                viewer.ShowExportForm(DashboardExportFormat.Excel);
            }
        }
        public WinExportDashboardController() {
            InitExportAction();
            FillExportActionItems();
            this.TargetViewId = "DashboardViewer_DetailView";
        }
        public SingleChoiceAction ExportAction {
            get {
                return exportAction;
            }
        }
    }
}

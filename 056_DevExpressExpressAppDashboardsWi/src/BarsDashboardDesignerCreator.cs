/*
 * Supplies the classic toolbar version of the designer window: a plain XtraForm whose menu is the
 * designer's own bar set, with that bar manager passed back to the base class so it can prune
 * items.
 */
using DevExpress.DashboardWin;
using DevExpress.XtraBars;
using DevExpress.XtraEditors;
using DevExpress.XtraBars.Ribbon;

namespace DevExpress.ExpressApp.Dashboards.Win {
	public class BarsDashboardDesignerCreator : DashboardDesignerCreatorBase {
		protected override XtraForm CreateForm() {
			return new XtraForm();
		}
		protected override void CreateMenu(DashboardDesigner dashboardDesigner) {
			dashboardDesigner.CreateBars();
		}
		protected override BarManager GetBarManager(DashboardDesigner dashboardDesigner) {
			// Returns null when the menu manager is not a BarManager, and the base class then
			// skips pruning.
			return dashboardDesigner.MenuManager as BarManager;
		}
		public BarsDashboardDesignerCreator(XafApplication application)
			: base(application) {
		}
	}
}

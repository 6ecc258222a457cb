/*
 * Supplies the ribbon version of the designer window: a RibbonForm with the designer's ribbon,
 * whose bar manager is passed back so the base class can remove unwanted items.
 */
using DevExpress.DashboardWin;
using DevExpress.XtraBars;
using DevExpress.XtraEditors;
using DevExpress.XtraBars.Ribbon;

namespace DevExpress.ExpressApp.Dashboards.Win {
	public class RibbonDashboardDesignerCreator : DashboardDesignerCreatorBase {
		RibbonControl GetRibbonControl(DashboardDesigner dashboardDesigner) {
			return dashboardDesigner.MenuManager as RibbonControl;
		}
		protected override XtraForm CreateForm() {
			return new RibbonForm();
		}
		protected override void CreateMenu(DashboardDesigner dashboardDesigner) {
			dashboardDesigner.CreateRibbon();
			RibbonControl ribbon = GetRibbonControl(dashboardDesigner);
			// Ribbon elements that are left empty are hidden, such as those emptied when the base
			// class removes bar items.
			ribbon.AutoHideEmptyItems = true;
		}
		protected override BarManager GetBarManager(DashboardDesigner dashboardDesigner) {
			RibbonControl ribbon = GetRibbonControl(dashboardDesigner);
			// Null when the menu manager is not a RibbonControl, and pruning is then skipped.
			if(ribbon == null) {
				return null;
			}
			return ribbon.Manager;
		}
		public RibbonDashboardDesignerCreator(XafApplication application)
			: base(application) {
		}
	}
}

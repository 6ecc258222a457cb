/*
 * Builds a web dashboard exporter from a configurator alone, or from a dashboard control, in which
 * case it passes on that control's configurator and its PDF, image and Excel export options.
 */
using DevExpress.XtraReports.Web;
namespace DevExpress.DashboardWeb {
	public class ASPxDashboardExporter : WebDashboardExporter {
		public ASPxDashboardExporter(DashboardConfigurator dashboardConfigurator)
			: base(dashboardConfigurator) {
		}
		public ASPxDashboardExporter(ASPxDashboard dashboard)
			: base(dashboard.ActualDashboardConfigurator, dashboard.PdfExportOptions, dashboard.ImageExportOptions, dashboard.ExcelExportOptions) {
		}
	}
}

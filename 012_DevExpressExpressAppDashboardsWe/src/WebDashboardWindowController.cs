/*
 * Registers the embedded dashboardDesignerSetup.js resource as client script on each web window in
 * which this controller activates.
 */
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Web;
namespace DevExpress.ExpressApp.Dashboards.Web {
	public class WebDashboardWindowController : WindowController {
		internal const string DesignerScriptResourceName = "DevExpress.ExpressApp.Dashboards.Web.Scripts.dashboardDesignerSetup.js";
		protected override void OnActivated() {
			base.OnActivated();
			((WebWindow)Window).RegisterClientScriptResource(typeof(WebDashboardWindowController), DesignerScriptResourceName);
		}
	}
}

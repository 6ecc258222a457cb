/*
 * Gives the grid of a dashboard list view a URL template for opening a dashboard in a new browser
 * tab. The URL points to the no-header page, with a DashboardViewer_DetailView shortcut whose
 * object key is the literal placeholder "dxdkey". The URL and the placeholder are both sent as
 * grid client properties, so client code can put a row's key in place of the placeholder.
 */
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Web.Editors.ASPx;
using DevExpress.Persistent.Base;
using System;
namespace DevExpress.ExpressApp.Dashboards.Web {
	public class WebDashboardSeparateTabController : ObjectViewController<ListView, IDashboardData> {
		protected const string UrlKeyPlaceholder = "dxdkey";
		protected override void OnViewControlsCreated() {
			base.OnViewControlsCreated();
			ASPxGridListEditor gridListEditor = View.Editor as ASPxGridListEditor;
			// Only an ASPxGridListEditor with a grid gets the hook; other editors receive no
			// properties.
			if (gridListEditor != null && gridListEditor.Grid != null) {
				gridListEditor.Grid.CustomJSProperties += Grid_CustomJSProperties;
			}
		}
		protected override void OnDeactivated() {
			ASPxGridListEditor gridListEditor = View.Editor as ASPxGridListEditor;
			if (gridListEditor != null && gridListEditor.Grid != null) {
				gridListEditor.Grid.CustomJSProperties -= Grid_CustomJSProperties;
			}
			base.OnDeactivated();
		}
		protected virtual string GetDashboardViewUrl() {
			ViewShortcut viewShortcut = new ViewShortcut("DashboardViewer_DetailView", UrlKeyPlaceholder);
			IHttpRequestManager manager = ((WebApplication)Application).RequestManager;
			// The shortcut goes after '#', the same hash form the separate-tab actions in this
			// module open.
			string url = String.Format("{0}#{1}", WebApplication.NoHeaderPopupWindowTemplatePage, manager.GetQueryString(viewShortcut));
			return url;
		}
		void Grid_CustomJSProperties(object sender, DevExpress.Web.ASPxGridViewClientJSPropertiesEventArgs e) {
			// Computed each time the grid builds its client properties, so an override of
			// GetDashboardViewUrl takes effect on every render.
			e.Properties["cpNewTabViewUrl"] = GetDashboardViewUrl();
			e.Properties["cpUrlKeyPlaceholder"] = UrlKeyPlaceholder;
		}
	}
}

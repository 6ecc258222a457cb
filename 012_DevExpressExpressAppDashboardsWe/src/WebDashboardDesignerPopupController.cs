/*
 * Styles the popup window that shows the dashboard viewer detail view. It wires client handlers
 * for closing and resizing, maximizes the popup only under the old style and fixes its size at
 * full width and 400 pixels high. The base class hooks SetupPopup, and this class adds a
 * PopupShowing hook for the size.
 */
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Web.Controls;
namespace DevExpress.ExpressApp.Dashboards.Web {
	public class WebDashboardDesignerPopupController : WebDashboardPopupController {
		public WebDashboardDesignerPopupController() {
			TargetViewId = "DashboardViewer_DetailView";
		}
		protected override void SetupPopup(DevExpress.Web.ASPxPopupControl popupControl) {
			popupControl.ClientSideEvents.Closing = "xafDashboardsPopupClosing";
			// Under the old style the popup is maximized, gains a resize handler and gets an empty
			// close-button handler; the new style keeps the defaults.
			if (!WebApplicationStyleManager.IsNewStyle) {
				popupControl.Maximized = true;
				popupControl.ClientSideEvents.Resize = "xafDashboardsPopupResize";
				popupControl.ClientSideEvents.CloseButtonClick = "";
			}
			popupControl.ClientSideEvents.AfterResizing = "xafDashboardsAfterResize";
		}
		protected override void SubscribePopupEvents() {
			base.SubscribePopupEvents();
			((WebApplication)Application).PopupWindowManager.PopupShowing += PopupWindowManager_PopupShowing;
		}
		protected override void OnDeactivated() {
			base.OnDeactivated();
			((WebApplication)Application).PopupWindowManager.PopupShowing -= PopupWindowManager_PopupShowing;
		}
		void PopupWindowManager_PopupShowing(object sender, PopupShowingEventArgs e) {
			e.PopupControl.CustomizePopupWindowSize += XafPopupWindowControl_CustomizePopupWindowSize;
		}
		protected void XafPopupWindowControl_CustomizePopupWindowSize(object sender, CustomizePopupWindowSizeEventArgs e) {
			e.Width = System.Web.UI.WebControls.Unit.Percentage(100);
			e.Height = new System.Web.UI.WebControls.Unit(400);
			// Handled keeps the default size calculation from replacing these values.
			e.Handled = true;
		}
	}	
}

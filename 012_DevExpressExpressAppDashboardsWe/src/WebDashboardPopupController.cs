/*
 * Base for controllers that adjust the ASP.NET popup control hosting their view; subclasses supply
 * the changes in SetupPopup.
 */
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Web;
using DevExpress.ExpressApp.Web.Controls;
using DevExpress.ExpressApp.Web.Templates;
namespace DevExpress.ExpressApp.Dashboards.Web {
	public abstract class WebDashboardPopupController : ViewController {
		protected abstract void SetupPopup(DevExpress.Web.ASPxPopupControl popupControl);
		protected override void OnActivated() {
			base.OnActivated();
			// Hooks are added only when the frame is a popup window.
			if (Frame as PopupWindow != null) {
				SubscribePopupEvents();
			}
		}
		private void XafPopupWindowControl_CustomizePopupControl(object sender, CustomizePopupControlEventArgs e) {
			SetupPopup(e.PopupControl);
		}
		protected virtual void SubscribePopupEvents() {
			// Only pages implementing IXafPopupWindowControlContainer expose the popup control; on
			// other pages nothing is hooked and SetupPopup never runs.
			if (WebWindow.CurrentRequestPage is IXafPopupWindowControlContainer) {
				((IXafPopupWindowControlContainer)WebWindow.CurrentRequestPage).XafPopupWindowControl.CustomizePopupControl += XafPopupWindowControl_CustomizePopupControl;
			}
		}
	}
}

/*
 * Renders the Go To Date dialog for the Bootstrap scheduler. The form comes from the
 * GotoDateDialog settings, and the window is built by BootstrapSchedulerFormBlock with the popup
 * form CSS classes.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerGotoDateDialogRenderer : GotoDateDialogRenderer {
		protected new internal BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }
		public BootstrapSchedulerGotoDateDialogRenderer(BootstrapScheduler control) : base(control) { }
		protected internal override string FormClassName {
			get { return "dxbs-modal-goto-date"; }
		}
		protected override Control CreateDefaultFormControl() { return Control.OptionsDialogs.GotoDateDialog.CreateDialogControl(); }
		protected internal override ASPxPopupControl CreateModalWindowForm(WebControl parent) {
			// The window uses the small size; it does not read a PopupWindowSize setting.
			return BootstrapSchedulerFormBlock.CreateModalWindow(parent, FormClassName, Control.CssClassesPopupForm, FormContainerId, BootstrapDialogSizing.Small);
		}
	}
}

/*
 * Renders the dialog for editing a recurring appointment in the Bootstrap scheduler. The form
 * comes from the RecurrentAppointmentEditDialog settings, and BootstrapSchedulerFormBlock builds
 * its window.
 */
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;
namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerRecurrentAppointmentEditDialogRenderer : RecurrentAppointmentEditDialogRenderer {
		protected new internal BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }
		public BootstrapSchedulerRecurrentAppointmentEditDialogRenderer(BootstrapScheduler control) : base(control) { }
		protected internal override string FormClassName {
			get { return "dxbs-modal-recur-apt-action"; }
		}
		protected override Control CreateDefaultFormControl() { return Control.OptionsDialogs.RecurrentAppointmentEditDialog.CreateDialogControl(); }
		protected internal override ASPxPopupControl CreateModalWindowForm(WebControl parent) {
			// The window is medium-sized, while the delete and Go To Date dialogs use small
			// windows.
			return BootstrapSchedulerFormBlock.CreateModalWindow(parent, FormClassName, Control.CssClassesPopupForm, FormContainerId, BootstrapDialogSizing.Medium);
		}
	}
}

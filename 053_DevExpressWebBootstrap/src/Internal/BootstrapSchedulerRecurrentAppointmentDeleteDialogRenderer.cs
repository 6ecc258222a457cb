/*
 * Renders the dialog for deleting a recurring appointment in the Bootstrap scheduler. The form
 * comes from the RecurrentAppointmentDeleteDialog settings and is placed in a small window made by
 * BootstrapSchedulerFormBlock.
 */
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;
namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerRecurrentAppointmentDeleteDialogRenderer : RecurrentAppointmentDeleteDialogRenderer {
		protected new internal BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }
		public BootstrapSchedulerRecurrentAppointmentDeleteDialogRenderer(BootstrapScheduler control) : base(control) { }
		protected internal override string FormClassName {
			// The recurring edit renderer uses the same modal class.
			get { return "dxbs-modal-recur-apt-action"; }
		}
		protected override Control CreateDefaultFormControl() { return Control.OptionsDialogs.RecurrentAppointmentDeleteDialog.CreateDialogControl(); }
		protected internal override ASPxPopupControl CreateModalWindowForm(WebControl parent) {
			return BootstrapSchedulerFormBlock.CreateModalWindow(parent, FormClassName, Control.CssClassesPopupForm, FormContainerId, BootstrapDialogSizing.Small);
		}
	}
}

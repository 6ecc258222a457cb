/*
 * Renders the appointment dialog for the Bootstrap scheduler. The form content comes from the
 * scheduler's appointment dialog options. The popup that wraps it is built by
 * BootstrapSchedulerFormBlock from this form class name, the scheduler's popup CSS classes, the
 * container id and the configured window size.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Native;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerAppointmentDialogRenderer : AppointmentDialogRenderer {
		protected internal BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }
		public BootstrapSchedulerAppointmentDialogRenderer(BootstrapScheduler control) : base(control) { }
		protected internal override string FormClassName { get { return "dxbs-modal-appoinment"; } }
		/// <summary>
		/// The default content is the dialog control created by the appointment dialog settings,
		/// not a built-in form.
		/// </summary>
		protected override Control CreateDefaultFormControl() {
			return Control.OptionsDialogs.AppointmentDialog.CreateDialogControl();
		}
		protected internal override ASPxPopupControl CreateModalWindowForm(WebControl parent) {
			return BootstrapSchedulerFormBlock.CreateModalWindow(parent, FormClassName, Control.CssClassesPopupForm, FormContainerId,
				Control.OptionsDialogs.AppointmentDialog.PopupWindowSize);
		}
	}
}

/*
 * Closes the recurrent-appointment delete form without deleting anything. It uses the same form ID
 * and visibility option as RecurrentAppointmentDeleteCallbackCommand.
 */
using System.Web;
using DevExpress.XtraScheduler.Commands;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class RecurrentAppointmentDeleteCancelCallbackCommand : SchedulerFormCloseCallbackCommand {
		public RecurrentAppointmentDeleteCancelCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		public override string Id { get { return "RECURAPTDELETECANCEL"; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.RecurrentAppointmentDeleteFormVisibility; } }
		protected override string FormId { get { return "RecurrentAppointmentDeleteForm"; } }
	}
}

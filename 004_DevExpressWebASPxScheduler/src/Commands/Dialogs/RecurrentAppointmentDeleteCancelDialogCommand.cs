/*
 * Cancel button of the recurring-appointment delete dialog. ExecuteCore is empty, so running it
 * only performs the base dialog steps, which close RecurrentAppointmentDeleteForm unless a form
 * data error is flagged.
 */
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Commands;
namespace DevExpress.Web.ASPxScheduler.Commands.Dialogs {
	public class RecurrentAppointmentDeleteCancelDialogCommand : DialogCommandBase {
		public RecurrentAppointmentDeleteCancelDialogCommand(ASPxScheduler control)
			: base(control) {
		}
		[System.ComponentModel.Description("Provides the unique identifier of the dialog's Cancel command.")]
		public override string Id { get { return "RECURAPTDELETECANCEL"; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.GotoDateFormVisibility; } }
		protected override string FormId { get { return "RecurrentAppointmentDeleteForm"; } }
		protected internal override void ExecuteCore() {
		}
	}
}

/*
 * Carries out the choice made in the dialog that asks whether to delete one occurrence or a whole
 * recurring series. The view model's Action selects the branch in both CanContinueExecute and
 * ExecuteCore, and each starts from the currently edited appointment. After the base finalization,
 * FinalizeExecute also deletes the selected appointments through a separate web delete command
 * when the helper allows it.
 */
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Commands;
using DevExpress.XtraScheduler.Native;
using DevExpress.Web.ASPxScheduler.Dialogs;
using System;
namespace DevExpress.Web.ASPxScheduler.Commands.Dialogs {
	public class RecurrentAppointmentDeleteActionDialogCommand : DialogCommandBase<IRecurrentAppointmentDeleteDialogViewModel, RecurrentAppointmentDeleteDialogViewModel> {
		public RecurrentAppointmentDeleteActionDialogCommand(ASPxScheduler control)
			: base(control) {
		}
		[System.ComponentModel.Description("Provides the unique identifier of the dialog's Delete command.")]
		public override string Id { get { return "RECURAPTDELETE"; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.GotoDateFormVisibility; } }
		protected override string FormId { get { return "RecurrentAppointmentDeleteForm"; } }
		protected internal override void ExecuteCore() {
			Appointment apt = Control.GetEditedAppointment();
			if (apt == null)
				return;
			// Any Action other than Series or Occurrence deletes nothing, and CanContinueExecute
			// also returns false for it.
			switch ((RecurrentAppointmentAction)ViewModel.Action) {
				case RecurrentAppointmentAction.Series:
					DeleteRecurrencePattern(apt);
					break;
				case RecurrentAppointmentAction.Occurrence:
					DeleteOccurrence(apt);
					break;
			}
		}
		protected internal virtual void DeleteOccurrence(Appointment apt) {
			apt.Delete();
		}
		protected internal virtual void DeleteRecurrencePattern(Appointment apt) {
			// The series is removed by deleting its pattern; when RecurrencePattern is null,
			// nothing is deleted.
			Appointment pattern = apt.RecurrencePattern;
			if (pattern != null)
				pattern.Delete();
		}
		protected internal override void FinalizeExecute() {
			base.FinalizeExecute();
			// The follow-up delete runs only if the helper allows deleting the current selection;
			// DeleteSelectedAppointments also skips an empty selection.
			if (!CanContinueExecute(Control.SelectedAppointments))
				return;
			DeleteSelectedAppointments();
		}
		protected virtual void DeleteSelectedAppointments() {
			if (Control.SelectedAppointments.Count == 0)
				return;
			WebDeleteAppointmentsCommand cmd = new WebDeleteAppointmentsCommand(Control);
			cmd.Execute();
		}
		protected internal override bool CanContinueExecute() {
			Appointment apt = Control.GetEditedAppointment();
			if (apt == null)
				return false;
			AppointmentOperationHelper helper = new AppointmentOperationHelper(Control.InnerControl);
			switch ((RecurrentAppointmentAction)ViewModel.Action) {
				case RecurrentAppointmentAction.Series:
					Appointment pattern = apt.RecurrencePattern;
					if (pattern == null)
						return false;
					// Permission is checked on the edited appointment, not on its pattern.
					return helper.CanDeleteAppointment(apt);
				case RecurrentAppointmentAction.Occurrence:
					return helper.CanDeleteAppointment(apt);
				default:
					return false;
			}
		}
		bool CanContinueExecute(AppointmentBaseCollection appointments) {
			AppointmentOperationHelper helper = new AppointmentOperationHelper(Control.InnerControl);
			return helper.CanDeleteAppointments(appointments);
		}
	}
}

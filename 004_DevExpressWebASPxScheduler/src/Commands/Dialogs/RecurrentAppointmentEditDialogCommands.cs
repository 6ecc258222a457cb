/*
 * Commands for the dialog that asks whether to edit one occurrence or the whole recurring series.
 * Cancel does nothing beyond the base dialog steps. The action command turns the dialog's Action
 * into a WebEditRecurrentAppointmentCommand, uses that command's CanExecute as its continue check,
 * and runs it. It creates a fresh edit command for each of these calls.
 */
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Commands;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.Web.ASPxScheduler.Internal;
using System;
namespace DevExpress.Web.ASPxScheduler.Commands.Dialogs {
	public class RecurrentAppointmentEditCancelDialogCommand : DialogCommandBase {
		public RecurrentAppointmentEditCancelDialogCommand(ASPxScheduler control)
			: base(control) {
		}
		[System.ComponentModel.Description("Provides the unique identifier of the edit recurrent appointment dialog's Cancel command.")]
		public override string Id { get { return "RECURAPTEDITCANCEL"; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.GotoDateFormVisibility; } }
		protected override string FormId { get { return "RecurrentAppointmentEditForm"; } }
		protected internal override void ExecuteCore() {
		}
	}
	public class RecurrentAppointmentEditActionDialogCommand : DialogCommandBase<IRecurrentAppointmentEditDialogViewModel, RecurrentAppointmentEditDialogViewModel> {
		public RecurrentAppointmentEditActionDialogCommand(ASPxScheduler control)
			: base(control) {
		}
		[System.ComponentModel.Description("Provides the unique identifier of the edit recurrent appointment dialog's action command.")]
		public override string Id { get { return "RECURAPTEDIT"; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.GotoDateFormVisibility; } }
		protected override string FormId { get { return "RecurrentAppointmentEditForm"; } }
		protected internal override void ExecuteCore() {
			WebEditRecurrentAppointmentCommand cmd = CreateEditCommand();
			cmd.Execute();
			// If the edit command changed ActiveFormType to another form, CanCloseForm becomes
			// false, so FinalizeExecute does not reset that new form to None.
			CanCloseForm = Control.ActiveFormType == SchedulerFormType.RecurrentAppointmentEdit;
		}
		protected internal override bool CanContinueExecute() {
			WebEditRecurrentAppointmentCommand cmd = CreateEditCommand();
			return cmd.CanExecute();
		}
		protected virtual WebEditRecurrentAppointmentCommand CreateEditCommand() {
			return new WebEditRecurrentAppointmentCommand(Control, (RecurrentAppointmentAction)ViewModel.Action);
		}
	}
}

/*
 * Defines the shared close-or-keep logic for scheduler dialog callback commands, and two
 * appointment-form commands built on it. Execute marks the form as closable and then hands off to
 * the base command. FinalizeExecute then decides from CanCloseForm and IsFormDataError whether to
 * clear the active form, and it resets the control hierarchy in every case. The Cancel command
 * does no work of its own, so running it just closes the appointment form. The Delete command
 * builds a form controller from the edited appointment in ParseParameters, and both
 * CanContinueExecute and ExecuteCore depend on that controller having been created.
 */
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Commands;
using DevExpress.Web.ASPxScheduler.Internal;
namespace DevExpress.Web.ASPxScheduler.Commands.Dialogs {
	public abstract class DialogCommandBase : CallbackCommandWithResult {
		protected DialogCommandBase(ASPxScheduler control)
			: base(control) {
		}
		internal protected virtual bool CanCloseForm { get; set; }
		internal protected bool IsFormDataError { get; set; }
		public override void Execute() {
			// Reset on every run so that a previous run which kept the form open does not carry
			// over; subclasses may set it to false during execution to keep the form shown.
			CanCloseForm = true;
			base.Execute();
		}
		protected internal override void FinalizeExecute() {
			// A data error overrides CanCloseForm and flags the form for recreation, so the form
			// stays open.
			if (IsFormDataError) {
				CanCloseForm = false;
				Control.IsFormRecreated = true;
			}
			if (CanCloseForm) {
				Control.ActiveFormType = Internal.SchedulerFormType.None;
				if (FormVisibility == SchedulerFormVisibility.FillControlArea)
					Control.EnsureProcessToolbarBlocks();
			}
			Control.ProtectedResetControlHierarchy();
		}
		internal protected override bool CanGetCallbackResult() {
			return false;
		}
		protected internal abstract SchedulerFormVisibility FormVisibility { get; }
		protected abstract string FormId { get; }
	}
	public class AppointmentCancelDialogCommand : DialogCommandBase {
		public AppointmentCancelDialogCommand(ASPxScheduler control)
			: base(control) {
		}
		[System.ComponentModel.Description("Provides the unique identifier of the appointment dialog's Cancel command.")]
		public override string Id { get { return "APTCANCEL"; } }
		protected override string FormId { get { return "AppointmentForm"; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.AppointmentFormVisibility; } }
		protected internal override void ExecuteCore() {
		}
	}
	public class AppointmentDeleteDialogCommand : DialogCommandBase {
		public AppointmentDeleteDialogCommand(ASPxScheduler control)
			: base(control) {
		}
		[System.ComponentModel.Description("Provides the unique identifier of the appointment dialog's Delete command.")]
		public override string Id { get { return "APTDEL"; } }
		Internal.AppointmentFormController controller;
		internal protected Internal.AppointmentFormController Controller { get { return controller; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.AppointmentFormVisibility; } }
		protected override string FormId { get { return "AppointmentForm"; } }
		protected internal override void ParseParameters(string parameters) {
			Appointment apt = Control.GetEditedAppointment();
			// With no edited appointment the controller stays null, so CanContinueExecute returns
			// false and ExecuteCore does nothing.
			if (apt != null) {
				controller = CreateAppointmentFormController(apt);
			}
		}
		protected virtual Internal.AppointmentFormController CreateAppointmentFormController(Appointment apt) {
			return new Internal.AppointmentFormController(Control, apt);
		}
		protected internal override void ExecuteCore() {
			if (Controller != null) {
				((DevExpress.XtraScheduler.Native.AppointmentModificationControllerBase)Controller).DeleteAppointment();
			}
		}
		protected internal override bool CanContinueExecute() {
			if (Controller == null)
				return false;
			return ((DevExpress.XtraScheduler.Native.AppointmentModificationControllerBase)controller).CanDeleteAppointment;
		}
	}
}

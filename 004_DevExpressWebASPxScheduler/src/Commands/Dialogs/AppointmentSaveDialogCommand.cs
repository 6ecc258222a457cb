/*
 * Saves the appointment edit form. ParseParameters checks that an edited appointment still exists,
 * validates the dialog view model and writes it into a lazily created AppointmentFormController.
 * CanContinueExecute asks an operation helper whether the edited copy may be created or edited.
 * ExecuteCore reports form or conflict errors, applies changes and selects the source appointment.
 * FinalizeExecute hands that appointment back to the control as editable. The cached controller
 * and the IsFormDataError flag set by ProcessErrors are shared by these steps, so CanApplyChanges
 * reflects any error found earlier.
 */
using System;
using System.ComponentModel;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Localization;
using DevExpress.Web.ASPxScheduler.Dialogs;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Localization;
using DevExpress.XtraScheduler.Native;
using DevExpress.XtraScheduler.Services;


namespace DevExpress.Web.ASPxScheduler.Commands.Dialogs {
	public class AppointmentSaveDialogCommand : DialogCommandBase<IAppointmentEditDialogViewModel, AppointmentEditDialogViewModel> {
		AppointmentFormController controller;
		public AppointmentSaveDialogCommand(ASPxScheduler control)
			: base(control) {
		}
		[Description("For internal use only.")]
		public override bool RequiresControlHierarchy { get { return true; } }
		[DescriptionAttribute("Provides the unique identifier of the appointment dialog's Save command.")]
		public override string Id { get { return "APTSAVE"; } }
		protected override string FormId { get { return "AppointmentForm"; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return Control.OptionsForms.AppointmentFormVisibility; } }
		/// <summary>
		/// Re-evaluated on each read: the appointment counts as lost whenever the control returns
		/// no edited appointment.
		/// </summary>
		protected bool IsLostAppointmentDetected { get { return Control.GetEditedAppointment() == null; } }
		protected bool CanApplyChanges { get { return !IsFormDataError && !IsLostAppointmentDetected; } }

		/// <summary>
		/// Built on first use from the edited appointment at that moment, then reused, so every
		/// step works on the same controller and its edited copy.
		/// </summary>
		protected AppointmentFormController Controller {
			get {
				if (controller == null) {
					controller = CreateAppointmentFormController(Control.GetEditedAppointment());
				}
				return controller;
			}
		}
		protected internal override void ParseParameters(string parameters) {
			if (Control.GetEditedAppointment() == null) {
				SchedulerStatusInfoHelper.AddWarning(Control, SchedulerLocalizer.GetString(SchedulerStringId.AppointmentNotFound));
				return;
			}
			ViewModel.Validate();
			if (ViewModel.IsValid) {
				ViewModel.Save(Controller);
			}
		}
		protected virtual AppointmentFormController CreateAppointmentFormController(Appointment apt) {
			return new AppointmentFormController(Control, apt);
		}
		protected internal override void ExecuteCore() {
			if (IsLostAppointmentDetected) {
				// With no appointment left to save there is nothing to apply; the form is only
				// allowed to close.
				CanCloseForm = true; 
				return;
			}
			// ProcessErrors returns true when it logged an error; in that case nothing is applied
			// and no appointment is selected.
			if (!ProcessErrors()) {
				if(CanApplyChanges)
					Controller.ApplyChanges();
				IAppointmentSelectionService selectionService = (IAppointmentSelectionService)Control.GetService(typeof(IAppointmentSelectionService));
				selectionService.SelectAppointment(Controller.SourceAppointment);
			}
		}
		protected internal override void FinalizeExecute() {
			base.FinalizeExecute();
			if(CanApplyChanges)
				Control.SetEditableAppointment(Controller.SourceAppointment);
		}
		protected internal override bool CanContinueExecute() {
			if ((Control == null) || (Controller == null) || (Controller.EditedAppointmentCopy == null))
				return false;
			AppointmentOperationHelper helper = new AppointmentOperationHelper(Control.InnerControl);
			// A new appointment is checked with create rights and an existing one with edit
			// rights; a refusal also runs ProcessErrors so a reason is reported.
			bool canSave = Control.EditableAppointment.IsNewlyCreated ?
			helper.CanCreateAppointment(Controller.EditedAppointmentCopy) : helper.CanEditAppointment(Controller.EditedAppointmentCopy);
			if (!canSave)
				ProcessErrors();
			return canSave;
		}
		/// <summary>
		/// Returns true and sets IsFormDataError when a message was produced. Validation errors
		/// take precedence over an unresolved conflict, and the view model's own message is
		/// HTML-encoded before it is added to the status info.
		/// </summary>
		bool ProcessErrors() {
			string message = null;
			if (ViewModel != null && !ViewModel.IsValid)
				message = !string.IsNullOrEmpty(ViewModel.ErrorMessage) ? HtmlConvertor.EncodeHtml(ViewModel.ErrorMessage) : SchedulerLocalizer.GetString(SchedulerStringId.Error_IncorrectFormFields);
			else if (!Controller.IsConflictResolved())
				message = SchedulerLocalizer.GetString(SchedulerStringId.Msg_ConflictResolveFailed);
			if (!String.IsNullOrEmpty(message)) {
				IsFormDataError = true;
				SchedulerStatusInfoHelper.AddError(Control, message);
				return true;
			}			
			return false;
		}
	}
}

/*
 * Implements the reminder dialog's buttons. ReminderDialogCommandBase collects the reminders to
 * act on in ParseParameters and checks that their appointments may be edited. It then removes each
 * reminder from the control's ReminderState before applying the subclass action, reloads expired
 * reminders, and closes the popup only when none remain expired. Dismiss acts on the reminder
 * picked in the dialog, and Dismiss All acts on every expired reminder. ReminderCloseDialogCommand
 * picks another command based on OptionsBehavior.RemindersFormDefaultAction, then forwards
 * parsing, the continue check and execution to it.
 */
using System.Collections.Generic;
using DevExpress.Utils.Commands;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Dialogs;
namespace DevExpress.Web.ASPxScheduler.Commands.Dialogs {
	public abstract class ReminderDialogCommandBase : DialogCommandBase<IReminderDialogViewModel, ReminderDialogViewModel> {
		/// <summary>
		/// These fields are filled lazily by the properties below and kept for the life of the
		/// command.
		/// </summary>
		RemindersFormTemplateContainer templateContainer;
		ReminderState reminderState;
		ReminderCollection reminders;
		protected ReminderDialogCommandBase(ASPxScheduler control)
			: base(control) {
		}
		protected override string FormId { get { return "ReminderForm"; } }
		protected internal override SchedulerFormVisibility FormVisibility { get { return SchedulerFormVisibility.PopupWindow; } }
		[System.ComponentModel.Description("Gets a collection of reminders associated with the current appointment.")]
		public ReminderCollection Reminders {
			get {
				if (reminders == null)
					reminders = new ReminderCollection();
				return reminders;
			}
		}
		internal protected RemindersFormTemplateContainer TemplateContainer {
			get {
				if (templateContainer == null)
					templateContainer = (RemindersFormTemplateContainer)Control.GetCurrentFormTemplateContainer();
				return templateContainer;
			}
		}
		[System.ComponentModel.Description("For internal use only.")]
		public ReminderState ReminderState {
			get {
				if (reminderState == null)
					reminderState = Control.ReminderState;
				return reminderState;
			}
		}
		protected internal override void ParseParameters(string parameters) {
			// Cleared first so a reused command does not keep reminders from an earlier parse.
			Reminders.Clear();
			ParseSelectedReminders();
		}
		internal protected virtual void ParseSelectedReminders() {
			Reminder reminder = GetSelectedReminder();
			if (reminder != null)
				Reminders.Add(reminder);
		}
		internal protected virtual void ProcessReminders() {
			Reminders.ForEach(ProcessReminder);
			ReminderState.LoadExpiredReminders();
		}
		internal protected virtual void ProcessReminder(Reminder reminder) {
			// Each reminder is removed from the shared state before its action runs;
			// LoadExpiredReminders refreshes the list once, after all reminders are processed.
			ReminderState.RemoveReminder(reminder);
			ProcessReminderCore(reminder);
		}
		protected internal abstract void ProcessReminderCore(Reminder reminder);
		protected virtual Reminder GetSelectedReminder() {
			// ReminderId from the view model is resolved to an appointment; an unknown ID, or an
			// appointment without a reminder, yields null and leaves Reminders empty.
			Appointment apt = Control.LookupAppointmentByIdString(ViewModel.ReminderId);
			if (apt == null || !apt.HasReminder)
				return null;
			return apt.Reminder;
		}
		protected internal override bool CanContinueExecute() {
			AppointmentOperationHelper helper = new AppointmentOperationHelper(Control.InnerControl);
			int count = Reminders.Count;
			AppointmentBaseCollection apts = new AppointmentBaseCollection();
			// Collects the owning appointment of each reminder so that edit permission is checked
			// for all of them in one call.
			for (int i = 0; i < count; i++) {
				Appointment apt = Reminders[i].Appointment;
				apts.Add(apt);
			}
			return helper.CanEditAppointments(apts);
		}
		protected internal override void ExecuteCore() {
			ProcessReminders();
		}
		protected internal override void FinalizeExecute() {
			// Replaces the base finalization: the form is closed only when no expired reminders
			// exist, and the base's CanCloseForm, IsFormDataError and hierarchy reset are not
			// used.
			CloseIfEmpty();
		}
		internal protected virtual void CloseIfEmpty() {
			if (IsCloseReminderForm())
				Control.ActiveFormType = SchedulerFormType.None;
		}
		protected virtual bool IsCloseReminderForm() {
			return !ReminderState.ExpiredRemindersExist();
		}
	}
	public class ReminderCloseDialogCommand : CallbackCommandWithResult {
		Internal.SchedulerCallbackCommand command;
		public ReminderCloseDialogCommand(ASPxScheduler control)
			: base(control) {
		}
		[System.ComponentModel.Description("Provides the unique identifier of the Reminder dialog's Close command.")]
		public override string Id { get { return "CLSREMINDERSFRM"; } }
		protected Internal.SchedulerCallbackCommand Command {
			get {
				// Created once per command instance on first access, so the default-action option
				// is read only once.
				if (command == null)
					command = CreateCloseReminderFormCommand();
				return command;
			}
		}
		protected virtual Internal.SchedulerCallbackCommand CreateCloseReminderFormCommand() {
			RemindersFormDefaultAction reminderFormDefaultAction = Control.OptionsBehavior.RemindersFormDefaultAction;
			// An unrecognized value gives a null command, which makes CanContinueExecute return
			// false and leaves ParseParameters and ExecuteCore doing nothing.
			switch (reminderFormDefaultAction) {
				case RemindersFormDefaultAction.DismissAll:
					return CreateDismissAllRemindersCallbackCommand();
				case RemindersFormDefaultAction.SnoozeAll:
					return CreateSnoozeAllRemindersCallbackCommand();
				case RemindersFormDefaultAction.Custom:
					return CreateCustomActionRemindersFormCallbackCommand();
				default:
					return null;
			}
		}
		protected virtual Internal.SchedulerCallbackCommand CreateDismissAllRemindersCallbackCommand() {
			return new ReminderDismissAllDialogCommand(Control);
		}
		protected virtual Internal.SchedulerCallbackCommand CreateSnoozeAllRemindersCallbackCommand() {
			return new ReminderSnoozeAllDialogCommand(Control);
		}
		protected virtual Internal.SchedulerCallbackCommand CreateCustomActionRemindersFormCallbackCommand() {
			return new Internal.CustomActionRemindersFormCallbackCommand(Control);
		}
		protected internal override void ParseParameters(string parameters) {
			if (Command != null)
				Command.ParseParameters(parameters);
		}
		protected internal override void ExecuteCore() {
			if (Command != null) {
				Command.Execute();
			}
		}
		protected internal override bool CanContinueExecute() {
			if (Command == null)
				return false;
			return Command.CanContinueExecute();
		}
		/// <summary>
		/// Like the dialog commands, this reports that no callback result can be retrieved.
		/// </summary>
		internal protected override bool CanGetCallbackResult() {
			return false;
		}
	}
	public class ReminderDismissDialogCommand : ReminderDialogCommandBase {
		public ReminderDismissDialogCommand(ASPxScheduler control)
			: base(control) {
		}
		[System.ComponentModel.Description("Provides the unique identifier of the Reminder dialog's Dismiss command.")]
		public override string Id { get { return "DSMSREMINDER"; } }
		protected internal override void ProcessReminderCore(Reminder reminder) {
			reminder.Dismiss();
		}
	}
	public class ReminderDismissAllDialogCommand : ReminderDismissDialogCommand {
		public ReminderDismissAllDialogCommand(ASPxScheduler control)
			: base(control) {
		}
		[System.ComponentModel.Description("Provides the unique identifier of the Reminder dialog's Dismiss All command.")]
		public override string Id { get { return "DSMSALLREMINDERS"; } }
		internal protected override void ParseParameters(string parameters) {
			// Ignores the parameters and takes every expired reminder from ReminderState, instead
			// of the one selected in the dialog.
			Reminders.AddRange(ReminderState.GetExpiredReminders());
		}
	}
}

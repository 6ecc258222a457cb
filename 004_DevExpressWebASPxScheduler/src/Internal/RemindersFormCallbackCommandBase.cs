/*
 * Base for commands posted from the reminders form. ExecuteCore runs the abstract
 * ProcessReminders. FinalizeExecute then closes the form, by setting ActiveFormType to None, once
 * no expired reminders remain. The template container and reminder state are fetched from the
 * control on first access and cached for the command's lifetime.
 */
using DevExpress.XtraScheduler;
using DevExpress.Web;
using DevExpress.Web.ASPxScheduler;
using DevExpress.XtraScheduler.Services.Implementation;
using DevExpress.XtraScheduler.Services;
using System.Web.UI;

namespace DevExpress.Web.ASPxScheduler.Internal {
	#region RemindersFormCallbackCommandBase
	public abstract class RemindersFormCallbackCommandBase : SchedulerCallbackCommand {
		private RemindersFormTemplateContainer templateContainer;
		private ReminderState reminderState;
		private FormCallbackCommandHelper formCallbackCommandHelper;
		protected internal abstract void ProcessReminders();
		protected RemindersFormCallbackCommandBase(ASPxScheduler control)
			: base(control) {
			formCallbackCommandHelper = new FormCallbackCommandHelper("ReminderForm");
		}
		protected internal RemindersFormTemplateContainer TemplateContainer {
			get {
				if (templateContainer == null)
					templateContainer = (RemindersFormTemplateContainer)Control.GetCurrentFormTemplateContainer();
				return templateContainer;
			}
		}
		public ReminderState ReminderState {
			get {
				if (reminderState == null)
					reminderState = Control.ReminderState;
				return reminderState;
			}
		}
		protected virtual FormCallbackCommandHelper FormCallbackCommandHelper { get { return formCallbackCommandHelper; } }
		protected internal virtual System.Web.UI.Control FindControlByID(string id) {
			// Builds the input path from the helper created for "ReminderForm" and the control's
			// ProtectedIdSeparator.
			return TemplateContainer.FindControl(FormCallbackCommandHelper.GetDefaultInputPath(id, Control.ProtectedIdSeparator));
		}
		protected internal override void ExecuteCore() {
			ProcessReminders();
		}
		protected internal override void FinalizeExecute() {
			CloseIfEmpty();
		}
		protected internal virtual void CloseIfEmpty() {
			if (ShouldCloseReminderForm())
				Control.ActiveFormType = SchedulerFormType.None;
		}
		protected virtual bool ShouldCloseReminderForm() {
			return !ReminderState.ExpiredRemindersExist();
		}
	}
	#endregion
}

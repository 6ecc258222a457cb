/*
 * Checks for due reminders on a client request. The parameters are ignored, expired reminders are
 * reloaded into the reminder state, and the reminders form is shown if any exist.
 */
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class ProcessRemindersCallbackCommand : SchedulerCallbackCommand {
		public ProcessRemindersCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		public override string Id { get { return "PROCESSREMINDER"; } }
		protected internal override void ParseParameters(string parameters) {
		}
		protected internal override void ExecuteCore() {
			ReminderState reminderState = Control.ReminderState;
			reminderState.LoadExpiredReminders();
			if(reminderState.ExpiredRemindersExist())
				Control.ShowForm(SchedulerFormType.Reminder);
		}
	}
}

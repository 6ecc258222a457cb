/*
 * Dismisses the reminder selected in the reminders form; the base removes it from the reminder
 * state before Dismiss is called.
 */
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class DismissReminderCallbackCommand : ItemSpecificRemindersFormCallbackCommandBase {
		public DismissReminderCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		public override string Id { get { return "DSMSREMINDER"; } }
		protected internal override void ProcessReminderCore(Reminder reminder) {
			reminder.Dismiss();
		}
	}
}

/*
 * Snoozes every expired reminder. Only the selection step is replaced, so the list is still
 * cleared first and the snooze span is still read from cbSnooze.
 */
using System.Collections.Generic;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class SnoozeAllRemindersCallbackCommand : SnoozeReminderCallbackCommand {
		public SnoozeAllRemindersCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		public override string Id { get { return "SNZALLREMINDERS"; } }
		protected internal override void ParseSelectedReminders() {
			Reminders.AddRange(ReminderState.GetExpiredReminders());
		}
	}
}

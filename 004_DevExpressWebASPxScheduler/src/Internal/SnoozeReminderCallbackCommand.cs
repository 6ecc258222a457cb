/*
 * Snoozes the reminders selected in the reminders form by the span picked in the cbSnooze combo
 * box.
 */
using System;
using DevExpress.Web;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class SnoozeReminderCallbackCommand : ItemSpecificRemindersFormCallbackCommandBase {
		TimeSpan snoozeSpan;
		DateTime now;
		public SnoozeReminderCallbackCommand(ASPxScheduler control)
			: base(control) {
			// Captured once, so every reminder handled by this command is snoozed from the same
			// instant.
			this.now = DateTime.Now;
		}
		public override string Id { get { return "SNZREMINDERS"; } }
		public TimeSpan SnoozeSpan { get { return snoozeSpan; } }
		public DateTime Now { get { return now; } }
		protected internal override void ParseParameters(string parameters) {
			base.ParseParameters(parameters);
			ParseSnoozeSpanValue();
		}
		protected internal virtual void ParseSnoozeSpanValue() {
			this.snoozeSpan = GetSnoozeSpanValue();
		}
		protected internal virtual TimeSpan GetSnoozeSpanValue() {
			ASPxComboBox cbSnooze = (ASPxComboBox)FindControlByID("cbSnooze");
			// The combo value must be TimeSpan text such as "00:15:00"; a null or malformed value
			// makes TimeSpan.Parse throw.
			return TimeSpan.Parse ((string)cbSnooze.Value);
		}
		protected internal override void ProcessReminderCore(Reminder reminder) {
			ReminderProcessor.Snooze(reminder, SnoozeSpan, Control.Storage.TimeZoneEngine, Now);
		}
	}
}

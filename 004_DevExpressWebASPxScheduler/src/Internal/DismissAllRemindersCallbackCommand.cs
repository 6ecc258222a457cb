/*
 * Dismisses every expired reminder at once. The list is filled from the shared reminder state
 * instead of the list-box selection, and the inherited processing dismisses each one.
 */
using DevExpress.XtraScheduler;
using DevExpress.Utils.CommandInterceptor;
using DevExpress.Web.ASPxScheduler.Commands;
using DevExpress.XtraScheduler.Commands;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class DismissAllRemindersCallbackCommand : DismissReminderCallbackCommand {
		public DismissAllRemindersCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		public override string Id { get { return "DSMSALLREMINDERS"; } }
		protected internal override void ParseParameters(string parameters) {
			Reminders.AddRange(ReminderState.GetExpiredReminders());
		}
	}
}

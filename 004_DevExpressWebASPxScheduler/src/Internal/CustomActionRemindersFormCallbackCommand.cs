/*
 * Runs the application's custom default action for the reminders form. Every expired reminder is
 * turned into alert notifications, which are raised through RemindersFormDefaultAction on the
 * inner control. The form closes unless a handler sets Cancel.
 */
using System.Collections.Generic;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Internal;
using DevExpress.Utils;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class CustomActionRemindersFormCallbackCommand : ItemSpecificRemindersFormCallbackCommandBase {
		public CustomActionRemindersFormCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		public override string Id { get { return "CSTREMINDERSACT"; } }
		protected internal override void ExecuteCore() {
			ReminderAlertNotificationCollection info = new ReminderAlertNotificationCollection();
			((IInternalSchedulerStorageBase)Control.Storage).RemindersEngine.FillAlertNotifications(info, Reminders);
			RemindersFormDefaultActionEventArgs e = new RemindersFormDefaultActionEventArgs(info);
			Control.InnerControl.RaiseRemindersFormDefaultAction(e);
			if (!e.Cancel) {
				CloseRemaindersForm();
			}
		}
		protected virtual void CloseRemaindersForm() {
			Control.ActiveFormType = SchedulerFormType.None;
		}
		protected internal override bool CanContinueExecute() {
			return true;
		}
		/// <summary>
		/// Left empty, so the inherited close-when-no-reminders-remain step does not run; closing
		/// is decided in ExecuteCore alone.
		/// </summary>
		protected internal override void FinalizeExecute() {
		}
		protected internal override void ProcessReminderCore(Reminder reminder) {
		}
		/// <summary>
		/// Replaces the base parsing: the list is not cleared and no list-box selection is read.
		/// </summary>
		protected internal override void ParseParameters(string parameters) {
			Reminders.AddRange(ReminderState.GetExpiredReminders());
		}
	}
}

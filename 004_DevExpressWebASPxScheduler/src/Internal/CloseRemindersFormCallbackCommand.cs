/*
 * Closes the reminders form by delegating to a dismiss-all, snooze-all or custom-action command
 * chosen from OptionsBehavior.RemindersFormDefaultAction. The inner command is created on first
 * use of Command and then reused. ParseParameters, CanContinueExecute and ExecuteCore therefore
 * act on the same instance, and state parsed into it carries over to execution.
 */
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public class CloseRemindersFormCallbackCommand : SchedulerCallbackCommand {
		SchedulerCallbackCommand command;
		public CloseRemindersFormCallbackCommand(ASPxScheduler control)
			: base(control) {
		}
		public override string Id { get { return "CLSREMINDERSFRM"; } }
		protected SchedulerCallbackCommand Command {
			get {
				if (command == null)
					command = CreateCloseReminderFormCommand();
				return command;
			}
		}
		/// <summary>
		/// Any other setting yields null, which makes CanContinueExecute return false and the other
		/// members do nothing.
		/// </summary>
		protected virtual SchedulerCallbackCommand CreateCloseReminderFormCommand() {
			switch (Control.OptionsBehavior.RemindersFormDefaultAction) {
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
		protected virtual DismissAllRemindersCallbackCommand CreateDismissAllRemindersCallbackCommand() {
			return new DismissAllRemindersCallbackCommand(Control);
		}
		protected virtual SnoozeAllRemindersCallbackCommand CreateSnoozeAllRemindersCallbackCommand() {
			return new SnoozeAllRemindersCallbackCommand(Control);
		}
		protected virtual CustomActionRemindersFormCallbackCommand CreateCustomActionRemindersFormCallbackCommand() {
			return new CustomActionRemindersFormCallbackCommand(Control);
		}
		protected internal override void ParseParameters(string parameters) {
			// Like the other members this checks for a null inner command first.
			if (this.Command != null)
				this.Command.ParseParameters(parameters);
		}
		/// <summary>
		/// Runs the inner command through its Execute entry point, not its ExecuteCore.
		/// </summary>
		protected internal override void ExecuteCore() {
			if (this.Command != null)
				this.Command.Execute();
		}
		protected internal override bool CanContinueExecute() {
			if (this.Command == null)
				return false;
			return this.Command.CanContinueExecute();
		}
	}
}

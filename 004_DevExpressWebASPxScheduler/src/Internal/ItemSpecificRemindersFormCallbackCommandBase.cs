/*
 * Base for reminders-form commands that act on a chosen set of reminders. ParseParameters clears
 * the list and adds the reminder of the appointment selected in the lbItems list box; subclasses
 * may fill the list differently. ExecuteCore, through the base, runs ProcessReminders. Each
 * reminder is removed from the shared state and passed to ProcessReminderCore, and then expired
 * reminders are reloaded.
 */
using DevExpress.XtraScheduler;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web;

namespace DevExpress.Web.ASPxScheduler.Internal {
	public abstract class ItemSpecificRemindersFormCallbackCommandBase : RemindersFormCallbackCommandBase {
		ReminderCollection reminders;
		protected internal abstract void ProcessReminderCore(Reminder reminder);
		protected ItemSpecificRemindersFormCallbackCommandBase(ASPxScheduler control)
			: base(control) {
			this.reminders = new ReminderCollection();
		}
		public ReminderCollection Reminders { get { return reminders; } }
		protected internal override void ParseParameters(string parameters) {
			Reminders.Clear();
			ParseSelectedReminders();
		}
		protected internal virtual void ParseSelectedReminders() {
			Reminder reminder = GetSelectedReminder();
			if (reminder != null)
				Reminders.Add(reminder);
		}
		protected internal override void ProcessReminders() {
			Reminders.ForEach(ProcessReminder);
			ReminderState.LoadExpiredReminders();
		}
		protected internal virtual void ProcessReminder(Reminder reminder) {
			ReminderState.RemoveReminder(reminder);
			ProcessReminderCore(reminder);
		}
		/// <summary>
		/// Returns null, leaving the list empty, when the ID matches no appointment or the
		/// appointment has no reminder.
		/// </summary>
		protected virtual Reminder GetSelectedReminder() {
			Appointment apt = Control.LookupAppointmentByIdString(GetSelectedReminderID());
			if (apt == null || !apt.HasReminder)
				return null;
			return apt.Reminder;
		}
		protected virtual string GetSelectedReminderID() {
			ASPxListBox lb = (ASPxListBox)FindControlByID("lbItems");
			return lb.Value.ToString();
		}
		/// <summary>
		/// The appointments of all listed reminders are checked together by the helper's edit
		/// permission.
		/// </summary>
		protected internal override bool CanContinueExecute() {
			DevExpress.XtraScheduler.Native.AppointmentOperationHelper helper = new DevExpress.XtraScheduler.Native.AppointmentOperationHelper(Control.InnerControl);
			int count = Reminders.Count;
			AppointmentBaseCollection apts = new AppointmentBaseCollection();
			for (int i = 0; i < count; i++) {
				Appointment apt = Reminders[i].Appointment;
				apts.Add(apt);
			}
			return helper.CanEditAppointments(apts);
		}
	}
}

/*
 * View model for the reminder dialog, filled from the scheduler's expired reminders when Load is
 * called. Load sets a localized title that depends on the reminder count. It offers each expired
 * reminder as a choice keyed by its appointment's client id and preselects the first. It then
 * lists snooze intervals with readable captions and defaults to five minutes. Negative intervals
 * get the before-start caption format.
 */
using DevExpress.Web.ASPxScheduler.Localization;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Localization;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;



namespace DevExpress.Web.ASPxScheduler.Dialogs {
	public abstract class ReminderDialogViewModel<T> : DialogViewModel<T>, IReminderDialogViewModel
		where T : ReminderDialogViewModel<T> {
		[Description("")]
		public virtual string Subject { get; protected set; }
		[Description("")]
		public virtual string StartTime { get; protected set; }
		[Description("")]
		[SchedulerDialogFieldViewSettings(EditorType = DialogFieldEditorType.Hidden)]
		public virtual string ReminderId { get; set; }
		[Description("")]
		public virtual string SnoozeTimeSpanCaption { get; protected set; }
		[SchedulerDialogFieldViewSettings(EditorType = DialogFieldEditorType.ComboBox)]
		[Description("")]
		public virtual TimeSpan SnoozeTimeSpan { get; set; }
		public override void Load(ASPxScheduler control) {
			int dialogCaptionCount = control.ReminderState.GetExpiredReminders().Count;
			// For example, one expired reminder picks the Count1 string, while zero or three pick
			// CountN. String.Format then inserts the count itself.
			DialogTitle = String.Format(SchedulerLocalizer.GetString(dialogCaptionCount == 1
				? SchedulerStringId.Win_Reminders_Count1
				: SchedulerStringId.Win_Reminders_CountN),
				dialogCaptionCount);
			ReminderCollection reminders = control.ReminderState.GetExpiredReminders();
			SetDataItemsFor(m => m.ReminderId, addDataItemDelegate => {
				foreach (Reminder reminder in reminders)
					addDataItemDelegate(reminder.Subject, Internal.AppointmentSearchHelper.GetAppointmentClientId(reminder.Appointment));
			});
			// With no expired reminders the choice list is empty and ReminderId keeps whatever
			// value it had.
			if (reminders.Count > 0) {
				ReminderId = Internal.AppointmentSearchHelper.GetAppointmentClientId(reminders.First().Appointment);
			}
			SnoozeTimeSpanCaption = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.Form_SnoozeInfo);
			SetDataItemsFor(m => m.SnoozeTimeSpan, addDataItemDelegate => {
				foreach (TimeSpan ts in GetSnoozeTimeSpans())
					addDataItemDelegate(ConvertSnoozeTimeSpanToString(ts), ts);
			});
			SnoozeTimeSpan = new TimeSpan(0, 5, 0);
		}
		protected string ConvertSnoozeTimeSpanToString(TimeSpan timeSpan) {
			// A negative span is first turned into text by the helper, and that text is inserted
			// into the TimeBeforeStart string. Zero or positive spans return the helper text
			// unchanged.
			if (timeSpan.Ticks < 0) {
				string timeSpanCaption = DevExpress.XtraScheduler.Native.HumanReadableTimeSpanHelper.ToString(timeSpan);
				return string.Format(SchedulerLocalizer.GetString(SchedulerStringId.TimeBeforeStart), timeSpanCaption);
			}
			return DevExpress.XtraScheduler.Native.HumanReadableTimeSpanHelper.ToString(timeSpan);
		}
		/// <summary>
		/// The order here is the order of the choices: the before-start values come first, then the
		/// spans without the zero value, each array copied in its own order.
		/// </summary>
		private TimeSpan[] GetSnoozeTimeSpans() {
			List<TimeSpan> result = new List<TimeSpan>();
			int count = DevExpress.XtraScheduler.Native.ReminderTimeSpans.BeforeStartTimeSpanValues.Length;
			for (int i = 0; i < count; i++)
				result.Add(DevExpress.XtraScheduler.Native.ReminderTimeSpans.BeforeStartTimeSpanValues[i]);
			count = DevExpress.XtraScheduler.Native.ReminderTimeSpans.ReminderTimeSpanWithoutZeroValues.Length;
			for (int i = 0; i < count; i++)
				result.Add(DevExpress.XtraScheduler.Native.ReminderTimeSpans.ReminderTimeSpanWithoutZeroValues[i]);
			return result.ToArray();
		}
	}
	public class ReminderDialogViewModel : ReminderDialogViewModel<ReminderDialogViewModel> {
	}
}

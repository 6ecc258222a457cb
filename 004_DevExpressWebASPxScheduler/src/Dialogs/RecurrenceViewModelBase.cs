/*
 * Shared base for the recurrence page view models: subclasses implement Load and Save and read
 * their starting values through the getters here. Each getter returns the edited pattern's
 * RecurrenceInfo value when the controller has a pattern, and otherwise a fixed default. A new
 * recurrence therefore starts daily, with periodicity 1, 10 occurrences and no end date. Dates
 * come from the pattern or the appointment copy and are converted into the controller's time zone
 * when time zones are enabled. GetTypeViewModel lets each subclass name its recurrence type, which
 * GetWeekDays compares against.
 */
using System;
using System.Text;
using DevExpress.Utils;
using DevExpress.Web.ASPxScheduler.Localization;
using DevExpress.XtraScheduler;
namespace DevExpress.Web.ASPxScheduler.Dialogs {
	public abstract class RecurrenceViewModelBase<TCurrentViewModel> : DialogViewModelBase<TCurrentViewModel> where TCurrentViewModel : DialogViewModelBase {
		public abstract void Load(Internal.AppointmentFormController appointmentController);
		public abstract void Save(XtraScheduler.IRecurrenceInfo recurrenceInfo);
		/// <summary>
		/// The pattern's start takes precedence over the appointment copy's start. The result is
		/// converted from operation time into TimeZoneId only when TimeZonesEnabled is set.
		/// </summary>
		protected internal DateTime GetStartDate(Internal.AppointmentFormController appointmentController) {
			DateTime result = appointmentController.EditedAppointmentCopy.Start;
			if(appointmentController.EditedPattern != null) result = appointmentController.EditedPattern.RecurrenceInfo.Start;
			return appointmentController.TimeZonesEnabled ? appointmentController.Control.InnerControl.TimeZoneHelper.FromOperationTime(result, appointmentController.TimeZoneId) : result;
		}
		protected internal DateTime GetEndDate(Internal.AppointmentFormController appointmentController) {
			// Without a pattern, the end defaults to one day after the appointment copy's start,
			// before any time zone conversion.
			DateTime result = appointmentController.EditedAppointmentCopy.Start.AddDays(1);
			if (appointmentController.EditedPattern != null) result = appointmentController.EditedPattern.RecurrenceInfo.End;
			return appointmentController.TimeZonesEnabled ? appointmentController.Control.InnerControl.TimeZoneHelper.FromOperationTime(result, appointmentController.TimeZoneId) : result;
		}
		/// <summary>
		/// Without a pattern, the day number and month both default to 1.
		/// </summary>
		protected internal int GetDayNumber(Internal.AppointmentFormController appointmentController) {
			return !IsEditedPatternExist(appointmentController) ? 1 : appointmentController.EditedPattern.RecurrenceInfo.DayNumber;
		}
		protected internal int GetMonth(Internal.AppointmentFormController appointmentController) {
			return !IsEditedPatternExist(appointmentController) ? 1 : appointmentController.EditedPattern.RecurrenceInfo.Month;
		}
		protected internal int GetOccurrenceCount(Internal.AppointmentFormController appointmentController) {
			return !IsEditedPatternExist(appointmentController) ? 10 : appointmentController.EditedPattern.RecurrenceInfo.OccurrenceCount;
		}
		protected internal int GetPeriodicity(Internal.AppointmentFormController appointmentController) {
			return !IsEditedPatternExist(appointmentController) ? 1 : appointmentController.EditedPattern.RecurrenceInfo.Periodicity;
		}
		protected internal RecurrenceRange GetRange(Internal.AppointmentFormController appointmentController) {
			return !IsEditedPatternExist(appointmentController) ? RecurrenceRange.NoEndDate : appointmentController.EditedPattern.RecurrenceInfo.Range;
		}
		protected internal WeekDays GetWeekDays(Internal.AppointmentFormController appointmentController) {
			if(IsEditedPatternExist(appointmentController))
				return appointmentController.EditedPattern.RecurrenceInfo.WeekDays;
			// Reached only without a pattern, where GetRecurrenceType always returns Daily.
			// EveryDay is therefore returned only for view models whose GetTypeViewModel is Daily;
			// others get the start date's single weekday flag.
			if(GetRecurrenceType(appointmentController) == GetTypeViewModel()) return WeekDays.EveryDay;
			return XtraScheduler.Native.DateTimeHelper.ToWeekDays(GetStartDate(appointmentController).DayOfWeek);
		}
		/// <summary>
		/// The weekly and monthly view models override this; the daily one keeps Daily.
		/// </summary>
		protected internal virtual RecurrenceType GetTypeViewModel() {
			return RecurrenceType.Daily;
		}
		protected internal WeekOfMonth GetWeekOfMonth(Internal.AppointmentFormController appointmentController) {
			return !IsEditedPatternExist(appointmentController) ? WeekOfMonth.First : appointmentController.EditedPattern.RecurrenceInfo.WeekOfMonth;
		}
		protected internal DevExpress.XtraScheduler.RecurrenceType GetRecurrenceType(Internal.AppointmentFormController appointmentController) {
			return !IsEditedPatternExist(appointmentController) ? RecurrenceType.Daily : appointmentController.EditedPattern.RecurrenceInfo.Type;
		}
		protected string GetDayName(WeekDays weekDays) {
			return GetDayName(weekDays, false);
		}
		/// <summary>
		/// Composite sets get their localized scheduler names. Any other value is converted to one
		/// DayOfWeek and named in the current UI culture, full or abbreviated.
		/// </summary>
		protected string GetDayName(WeekDays weekDays, bool useAbbreviatedDayNames) {
			if(weekDays == DevExpress.XtraScheduler.WeekDays.EveryDay)
				return XtraScheduler.Localization.SchedulerLocalizer.GetString(XtraScheduler.Localization.SchedulerStringId.WeekDays_EveryDay);
			if(weekDays == DevExpress.XtraScheduler.WeekDays.WeekendDays)
				return XtraScheduler.Localization.SchedulerLocalizer.GetString(XtraScheduler.Localization.SchedulerStringId.WeekDays_WeekendDays);
			if(weekDays == DevExpress.XtraScheduler.WeekDays.WorkDays)
				return XtraScheduler.Localization.SchedulerLocalizer.GetString(XtraScheduler.Localization.SchedulerStringId.WeekDays_WorkDays);
			System.Globalization.DateTimeFormatInfo opt = XtraScheduler.Native.DateTimeFormatHelper.CurrentUIDateTimeFormat;
			DayOfWeek dayOfWeek = XtraScheduler.Native.DateTimeHelper.ToDayOfWeek(weekDays);
			return useAbbreviatedDayNames ? opt.GetAbbreviatedDayName(dayOfWeek) : opt.GetDayName(dayOfWeek);
		}
		protected bool IsEditedPatternExist(Internal.AppointmentFormController appointmentController) {
			return appointmentController.EditedPattern != null;
		}
		/// <summary>
		/// Finds which occurrence of the weekday from GetWeekDays the start date falls in within
		/// its month. It counts matching days from the 1st up to and including the start day. For
		/// example, if the 1st is a Wednesday and the start is Wednesday the 15th, the count is 3
		/// (1st, 8th, 15th) and the result is Third.
		/// </summary>
		protected WeekOfMonth CalcWeekOfMonth(Internal.AppointmentFormController appointmentController) {
			int occurenceCount = 0;
			DateTime start = GetStartDate(appointmentController);
			for(DateTime iterator = new DateTime(start.Year, start.Month, 1); iterator <= start; iterator = iterator.AddDays(1)) {
				if(iterator.DayOfWeek == XtraScheduler.Native.DateTimeHelper.ToDayOfWeek(GetWeekDays(appointmentController)))
					occurenceCount++;
			}
			// Counts 1 to 4 are cast directly to the enum. A count of 5 or more gives Last, and 0,
			// when the weekday has not yet occurred by the start date, falls back to First.
			if(occurenceCount >= (int)WeekOfMonth.First && occurenceCount <= (int)WeekOfMonth.Fourth)
				return (WeekOfMonth)occurenceCount;
			return occurenceCount >= (int)WeekOfMonth.Last ? WeekOfMonth.Last : WeekOfMonth.First;
		}
	}
}

/*
 * Keeps a day view's start date and selected interval within the scheduler's limit interval.
 * CoerceStart clamps a requested start and also stores the day list the view should show in the
 * days field, read back through Days, so Days reflects the last CoerceStart call.
 * CreateShiftedSelectedInterval moves the selection by the same whole-day offset as the requested
 * start. It then keeps, trims or replaces the shifted selection depending on where it falls
 * against the limit end.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Mvvm;

namespace DevExpress.Xpf.Scheduling.Internal {
	class DayLimitIntervalCalculator : ILimitIntervalCalculator {
		readonly DayView view;
		IEnumerable<DateTime> days;
		public DayLimitIntervalCalculator(DayView view) {
			this.view = view;
		}
		public IEnumerable<DateTime> Days { get { return days; } }
		public DateTimeRange CreateShiftedSelectedInterval(DateTime start) {
			SchedulerControl scheduler = view.Scheduler;
			DateTimeRange limitInterval = scheduler.LimitInterval;
			// The offset compares dates only, so a start at 14:00 two days after the first visible
			// day gives exactly two days whatever the time of day.
			TimeSpan offset = start.Date - scheduler.VisibleIntervals.First().Start.Date;
			if (offset == TimeSpan.Zero)
				return scheduler.SelectedInterval;
			DateTimeRange selectedInterval = scheduler.SelectedInterval;
			DateTime shiftedStart = selectedInterval.Start.Add(offset);
			DateTime shiftedEnd = selectedInterval.End.Add(offset);
			DateTime maxEnd = limitInterval.End;
			// GetActualEnd steps the exclusive limit end back one tick, so an end at midnight
			// becomes the last tick of the previous day and comparisons include that whole day.
			DateTime actualMaxEnd = DaysHelper.GetActualEnd(maxEnd);
			if (DaysHelper.GetActualEnd(shiftedEnd) <= actualMaxEnd)
				return new DateTimeRange(shiftedStart, shiftedEnd);
			if (shiftedStart <= actualMaxEnd)
				return new DateTimeRange(shiftedStart, maxEnd);
			return GoToDateHelper.CreateDayViewBasedTodayRange(view.Scheduler.SelectedInterval,
				view.GetBaseTimeScale().GetDuration(), actualMaxEnd);
		}
		public DateTime CoerceStart(DateTime start) {
			DateTimeRange limitInterval = view.Scheduler.LimitInterval;
			DateTime minStart = limitInterval.Start;
			// A zero-length limit is treated as no limit: the view shows DayCount consecutive days
			// from the limit start's date.
			if (limitInterval.Duration == TimeSpan.Zero) {
				days = DaysHelper.CreateContinuousDays(minStart.Date, view.DayCount);
				return minStart;
			}
			DateTime actualMaxEnd = DaysHelper.GetActualEnd(limitInterval.End);
			if (start < minStart) {
				// The current day pattern is moved to begin on the limit start; if even its first
				// day passes the limit end, plain consecutive days are used instead.
				IEnumerable<DateTime> shiftedDays = DaysHelper.CreateShiftedDays(view.Days, minStart.Date);
				if (shiftedDays.First() > actualMaxEnd.Date) {
					days = DaysHelper.CreateContinuousDays(minStart.Date, view.DayCount);
				} else {
					days = shiftedDays.Last() < minStart ? view.Days : shiftedDays;
				}
				return days.First();
			}
			if (start > actualMaxEnd) {
				IEnumerable<DateTime> shiftedDays = DaysHelper.CreateShiftedDays(view.Days, actualMaxEnd.Date);
				days = (shiftedDays.First() > actualMaxEnd) ? view.Days : shiftedDays;
				return days.First();
			}
			IEnumerable<DateTime> newDays = DaysHelper.CreateShiftedDays(view.Days, start.Date);
			if (newDays.First() > actualMaxEnd.Date) {
				days = view.Days;
				return days.First();
			}
			days = newDays;
			return start;
		}
	}
}

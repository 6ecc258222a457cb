/*
 * Keeps a month view's start and selected interval inside the scheduler's limit interval.
 * CoerceStart returns the limit start for an earlier start or a zero-length limit, and the date of
 * the limit's last tick for a later one. CreateShiftedSelectedInterval aligns the target to a week
 * start and clips the view's WeekCount weeks to the limit. It moves the selection by the
 * week-aligned offset, falling back one week at a time or to a range at the limit edge.
 */
using System;
using DevExpress.Mvvm;
using System.Linq;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Xpf.Scheduling.Internal {
	class MonthLimitIntervalCalculator : ILimitIntervalCalculator {
		readonly MonthView view;
		public MonthLimitIntervalCalculator(MonthView view) {
			this.view = view;
		}
		public DateTime CoerceStart(DateTime start) {
			DateTimeRange limitInterval = view.Scheduler.LimitInterval;
			DateTime minStart = limitInterval.Start;
			if(start < minStart || limitInterval.Duration == TimeSpan.Zero)
				return minStart;
			DateTime maxStart = limitInterval.End;
			if(start > maxStart)
				return DaysHelper.GetActualEnd(maxStart).Date;
			return start;
		}
		public DateTimeRange CreateShiftedSelectedInterval(DateTime start) {
			var scheduler = view.Scheduler;
			TimeSpan offset = DaysHelper.CreateWeekStart(start, scheduler.FirstDayOfWeek) - scheduler.VisibleIntervals.First().Start;
			if(offset == TimeSpan.Zero) return scheduler.SelectedInterval;
			DateTime newStart = DaysHelper.CreateWeekStart(start, view.Scheduler.FirstDayOfWeek);
			// The shown weeks are WeekCount times seven days from the new week start, clipped to
			// the limit; the next line makes the end inclusive.
			DateTimeRange newRange = DateTimeRange.Intersect(new DateTimeRange(newStart, newStart + TimeSpan.FromTicks(DateTimeHelper.WeekSpan.Ticks * view.WeekCount)), view.Scheduler.LimitInterval);
			DateTimeRange limitInterval = new DateTimeRange(newRange.Start.Date, DaysHelper.GetActualEnd(newRange.End));
			var selectedInterval = scheduler.SelectedInterval;
			int shiftWeeks = 1;
			if(offset > TimeSpan.Zero) {
				DateTime maxDate = limitInterval.End;
				// Tries the full offset first, then one week less on each pass, returning the
				// first shifted selection that still overlaps the clipped weeks, rounded to the
				// base time scale.
				while(offset > TimeSpan.Zero) {
					DateTimeRange shiftedRange = CreateShiftedRange(selectedInterval, offset);
					DateTimeRange interceptionRange = shiftedRange.Intersect(limitInterval);
					if(!interceptionRange.IsEmpty) {
						return DaysHelper.CreateRoundedRange(view.GetBaseTimeScale(), interceptionRange);
					} else {
						if(DaysHelper.CreateWeekStart(shiftedRange.Start, scheduler.FirstDayOfWeek) < maxDate)
							return GoToDateHelper.CreateMonthTodayRange(maxDate);
					}
					offset -= DateTimeHelper.WeekSpan;
				}
				if(DaysHelper.GetActualEnd(selectedInterval.End) >= maxDate) {
					return selectedInterval;
				}
				else {
					if(DaysHelper.CreateWeekStart(selectedInterval.Start, scheduler.FirstDayOfWeek) < maxDate) return selectedInterval;
					return GoToDateHelper.CreateMonthTodayRange(maxDate);
				}
			} else {
				DateTimeRange shiftedRange = CreateShiftedRange(selectedInterval, offset).Intersect(limitInterval);
				if(!shiftedRange.IsEmpty)
					return DaysHelper.CreateRoundedRange(view.GetBaseTimeScale(), shiftedRange);
				DateTime minDate = limitInterval.Start;
				if(selectedInterval.Start.Date > minDate)
					return GoToDateHelper.CreateMonthTodayRange(minDate);
				return selectedInterval;
			}
		}
		/// <summary>
		/// Shifts both ends and makes the end inclusive, so a range ending exactly on a boundary is
		/// compared by its last tick.
		/// </summary>
		DateTimeRange CreateShiftedRange(DateTimeRange range, TimeSpan shift) {
			return new DateTimeRange(range.Start + shift, DaysHelper.GetActualEnd(range.End + shift));
		}
	}
}

/*
 * Keeps week-based day views inside the scheduler's limit interval, and
 * WorkWeekLimitIntervalCalculator adds snapping to work days on top. CreateShiftedSelectedInterval
 * moves the selection by the difference between the week starts of the target and of the first
 * visible interval. It clamps the end when moving forward or the start when moving back. It falls
 * back to a range at the limit edge when the shifted selection lies fully outside the limit.
 */
using DevExpress.Mvvm;
using System;
using DevExpress.XtraScheduler;

namespace DevExpress.Xpf.Scheduling.Internal {
	class WeekLimitIntervalCalculator : ILimitIntervalCalculator {
		readonly DayViewBase view;
		public WeekLimitIntervalCalculator(DayViewBase view) {
			this.view = view;
		}
		protected DayViewBase View {
			get { return view; }
		}
		public virtual DateTimeRange CreateShiftedSelectedInterval(DateTime start) {
			SchedulerControl scheduler = view.Scheduler;
			DateTimeRange limitInterval = scheduler.LimitInterval;
			// With Monday first, a Thursday in the week after the visible Monday gives an offset
			// of 7 days.
			TimeSpan offset = DaysHelper.CreateWeekOffset(start, scheduler.VisibleIntervals[0].Start, scheduler.FirstDayOfWeek);
			if(offset == TimeSpan.Zero)
				return scheduler.SelectedInterval;
			DateTimeRange selectedInterval = scheduler.SelectedInterval;
			DateTime shiftedStart = selectedInterval.Start + offset;
			DateTime shiftedEnd = selectedInterval.End + offset;
			if(offset > TimeSpan.Zero) {
				DateTime maxEnd = DaysHelper.GetActualEnd(limitInterval.End);
				if(DaysHelper.GetActualEnd(shiftedEnd) > maxEnd) {
					if(shiftedStart > maxEnd)
						return GoToDateHelper.CreateDayViewBasedTodayRange(view.Scheduler.SelectedInterval,
							view.GetBaseTimeScale().GetDuration(), maxEnd);
					return new DateTimeRange(shiftedStart, limitInterval.End);
				}
				return new DateTimeRange(shiftedStart, shiftedEnd);
			} else {
				DateTime minStart = limitInterval.Start;
				if(minStart > shiftedStart) {
					if(DaysHelper.GetActualEnd(shiftedEnd) < minStart)
						return GoToDateHelper.CreateDayViewBasedTodayRange(view.Scheduler.SelectedInterval,
							view.GetBaseTimeScale().GetDuration(), minStart);
					return new DateTimeRange(minStart, shiftedEnd);
				}
				return new DateTimeRange(shiftedStart, shiftedEnd);
			}
		}
		public virtual DateTime CoerceStart(DateTime start) {
			DateTimeRange limitInterval = view.Scheduler.LimitInterval;
			DateTime minStart = limitInterval.Start;
			if(start < minStart || limitInterval.Duration == TimeSpan.Zero)
				return minStart;
			DateTime maxStart = limitInterval.End;
			// Beyond the limit end the start becomes one day before that end.
			if(start > maxStart)
				return maxStart.AddDays(-1);
			return start;
		}
	}
	class WorkWeekLimitIntervalCalculator : WeekLimitIntervalCalculator {
		public WorkWeekLimitIntervalCalculator(WorkWeekView view)
			: base(view) {
		}
		/// <summary>
		/// Keeps the base clamp, then moves a non-work day to the nearest work day in the same
		/// week, keeping the clamped day when that week has no work day.
		/// </summary>
		public override DateTime CoerceStart(DateTime start) {
			DateTime baseStart = base.CoerceStart(start);
			var scheduler = View.Scheduler;
			WeekDays workDays = scheduler.WorkDays;
			if(DaysHelper.IsWorkDay(baseStart.DayOfWeek, workDays))
				return baseStart;
			DateTime? nearestDay = DaysHelper.FindNearestWorkDay(baseStart, scheduler.FirstDayOfWeek, workDays);
			if(!nearestDay.HasValue)
				return baseStart;
			return nearestDay.Value;
		}
	}
}

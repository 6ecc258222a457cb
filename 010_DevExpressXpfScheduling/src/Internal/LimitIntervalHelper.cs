/*
 * Keeps scheduler selections, visible day lists and navigation steps inside the scheduler's
 * LimitInterval. The Coerce*SelectedInterval methods clamp a selection per view kind, and fall
 * back to a range near a limit edge when the selection misses the limit. CheckValidDays*,
 * CoerceDays and CoerceDaysOnShift test and correct explicit day lists. The *StartOnShift methods
 * find where a view's start lands after moving by weeks or timeline intervals, and stop at the
 * limit.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Collections.ObjectModel;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.XtraScheduler;

namespace DevExpress.Xpf.Scheduling.Internal {
	static class LimitIntervalHelper {
		/// <summary>
		/// Returns null when there is no scheduler, no active view, a view without a scheduler or a
		/// view type not listed here; the first matching type test wins.
		/// </summary>
		internal static ILimitIntervalCalculator CreateLimitIntervalCalculator(SchedulerControl scheduler) {
			if (scheduler == null)
				return null;
			ViewBase activeView = scheduler.ActiveView;
			if (activeView == null || activeView.Scheduler == null)
				return null;
			if (activeView is DayView)
				return new DayLimitIntervalCalculator((DayView)activeView);
			if (activeView is WorkWeekView)
				return new WorkWeekLimitIntervalCalculator((WorkWeekView)activeView);
			if (activeView is WeekView)
				return new WeekLimitIntervalCalculator((WeekView)activeView);
			if (activeView is MonthView)
				return new MonthLimitIntervalCalculator((MonthView)activeView);
			if (activeView is TimelineView)
				return new TimelineLimitIntervalCalculator((TimelineView)activeView);
			return null;
		}
		internal static DateTimeRange CoerceSelectedInterval(ViewBase view, DateTimeRange selection) {
			if (view == null)
				return selection;
			SchedulerControl scheduler = view.Scheduler;
			if (scheduler == null)
				return selection;
			// Day and week views share the day-based coercion, work-week adds a snap to work days,
			// and any other view type gets the selection back unchanged.
			if (view is DayView)
				return CoerceDaysSelectedInterval(view.GetBaseTimeScale(), scheduler.LimitInterval, selection, scheduler.SelectedInterval);
			else if (view is WorkWeekView)
				return CoerceWorkWeekSelectedInterval(view.GetBaseTimeScale(), scheduler.LimitInterval, scheduler.WorkDays, scheduler.FirstDayOfWeek, selection, scheduler.SelectedInterval);
			else if (view is WeekView)
				return CoerceDaysSelectedInterval(view.GetBaseTimeScale(), scheduler.LimitInterval, selection, scheduler.SelectedInterval);
			else if (view is MonthView)
				return CoerceMonthSelectedInterval(view.GetBaseTimeScale(), scheduler.LimitInterval, selection);
			else if (view is TimelineView)
				return CoerceTimelineSelectedInterval(((TimelineView)view).ScaleController, scheduler.LimitInterval, selection);
			return selection;
		}
		/// <summary>
		/// Unusable selections and zero-length limits fall back to a GoToDateHelper range built
		/// from the scheduler selection, the scale duration and the limit end. Otherwise the
		/// selection is clipped to the limit and rounded to the scale. A selection wholly outside
		/// the limit is replaced by a range anchored one day inside the nearer limit edge, or by a
		/// rounded range at that edge's date.
		/// </summary>
		internal static DateTimeRange CoerceDaysSelectedInterval(ITimeScale scale, DateTimeRange limitedRange,
			DateTimeRange selection, DateTimeRange schedulerSelection) {
			DateTimeRange actualLimitedRange = CreateActualLimitedRange(limitedRange);
			DateTime limitedEnd = actualLimitedRange.End;
			if (selection.IsEmpty || !selection.IsValid || limitedRange.Duration == TimeSpan.Zero)
				return GoToDateHelper.CreateDayViewBasedTodayRange(schedulerSelection, scale.GetDuration(), limitedEnd);

			DateTimeRange newRange = new DateTimeRange(selection.Start, DaysHelper.GetActualEnd(selection.End));
			newRange = actualLimitedRange.Intersect(newRange);
			if (!newRange.IsEmpty)
				return DaysHelper.CreateRoundedRange(scale, newRange);

			DateTime limitedStart, limitedEndDateTime, endDT;
			// The intersection was empty, so a start at or after the limit end puts the whole
			// selection after the limit.
			if (selection.Start >= limitedRange.End) {
				limitedEndDateTime = limitedRange.End;
				limitedEnd = limitedEndDateTime.Date;
				// For a limit ending at the midnight that opens day N, the anchor is day N-1, its
				// last full day.
				endDT = limitedEnd.AddDays(-1);
				newRange = actualLimitedRange.Intersect(GoToDateHelper.CreateDayViewBasedTodayRange(schedulerSelection, scale.GetDuration(), endDT));
				if (!newRange.IsEmpty)
					return DaysHelper.CreateRoundedRange(scale, newRange);
				return DaysHelper.CreateRoundedRange(scale, limitedRange.End.Date);
			}
			limitedStart = limitedRange.Start;
			// For a limit starting at any time on day N, the anchor is day N+1.
			DateTime startDT = (limitedStart.Date).AddDays(1);
			newRange = actualLimitedRange.Intersect(GoToDateHelper.CreateDayViewBasedTodayRange(schedulerSelection, scale.GetDuration(), startDT));
			if (!newRange.IsEmpty)
				return DaysHelper.CreateRoundedRange(scale, newRange);
			return DaysHelper.CreateRoundedRange(scale, limitedRange.Start.Date);
		}
		/// <summary>
		/// After the day coercion, a result starting on a non-work day is moved whole by the
		/// distance to the nearest work day and clipped to the limit again. Empty comes back when
		/// no work day is found or the found day equals the start.
		/// </summary>
		internal static DateTimeRange CoerceWorkWeekSelectedInterval(ITimeScale scale, DateTimeRange limitedRange,
			WeekDays workDays, DayOfWeek firstDayOfWeek, DateTimeRange selection, DateTimeRange schedulerSelection) {
			DateTimeRange result = CoerceDaysSelectedInterval(scale, limitedRange, selection, schedulerSelection);
			DateTime start = result.Start.Date;
			if (DaysHelper.IsWorkDay(start.DayOfWeek, workDays))
				return result;
			DateTime? dayPlus = DaysHelper.FindNearestWorkDay(start, firstDayOfWeek, workDays);
			if (!dayPlus.HasValue)
				return DateTimeRange.Empty;
			DateTime day = dayPlus.Value;
			if (day == start)
				return DateTimeRange.Empty;
			TimeSpan delta = day - start;
			DateTimeRange moved = new DateTimeRange(result.Start + delta, result.End + delta);
			result = CreateActualLimitedRange(limitedRange).Intersect(moved);
			if (!result.IsEmpty)
				return DaysHelper.CreateRoundedRange(scale, result);
			DateTime limitedEnd = limitedRange.End;
			// The moved range missed the limit, so fall back to a rounded range at the raw limit
			// end if it moved past it, or else at the limit start.
			return DaysHelper.CreateRoundedRange(scale, moved.Start >= limitedEnd ? limitedEnd : limitedRange.Start);
		}
		/// <summary>
		/// An unusable selection, a zero-length limit or an empty intersection all yield
		/// GoToDateHelper's month range for the limit start.
		/// </summary>
		internal static DateTimeRange CoerceMonthSelectedInterval(ITimeScale scale, DateTimeRange limitedRange, DateTimeRange selection) {
			if (!selection.IsEmpty && selection.IsValid && limitedRange.Duration != TimeSpan.Zero) {
				DateTime limitedEnd = DaysHelper.GetActualEnd(limitedRange.End);
				DateTime selectionEnd = DaysHelper.GetActualEnd(selection.End);
				DateTimeRange newRange = new DateTimeRange(limitedRange.Start, limitedEnd).Intersect(
					new DateTimeRange(selection.Start, selectionEnd));
				if (!newRange.IsEmpty)
					return DaysHelper.CreateRoundedRange(scale, newRange);
			}
			return GoToDateHelper.CreateMonthTodayRange(limitedRange.Start);
		}
		/// <summary>
		/// Works in slots of the controller's main scale. Without a usable selection it returns the
		/// slot holding the limit start, or the next slot if no slot holds it. A selection that
		/// misses the limit becomes the slot at the normalized limit end, then the previous slot,
		/// then the next one.
		/// </summary>
		internal static DateTimeRange CoerceTimelineSelectedInterval(TimeScaleController scaleController, DateTimeRange limitedRange, DateTimeRange selection) {
			DateTime limitedStart = limitedRange.Start;
			bool slotFound;
			ITimeScale scale = scaleController.MainScaleInfo.Scale;
			DateTimeRange timeRange;
			if (selection.IsEmpty || !selection.IsValid || limitedRange.Duration == TimeSpan.Zero) {
				timeRange = scale.GetTimeRange(limitedStart, out slotFound);
				if (!slotFound)
					return scaleController.GetNextTimeRange(limitedStart);
				return timeRange;
			}
			DateTime limitedEnd = DaysHelper.GetActualEnd(limitedRange.End);
			DateTimeRange newRange = new DateTimeRange(limitedStart, limitedEnd).Intersect(
				new DateTimeRange(selection.Start, DaysHelper.GetActualEnd(selection.End)));
			if (!newRange.IsEmpty)
				return DaysHelper.CreateRoundedRange(scale, newRange);
			timeRange = scale.GetTimeRange(limitedEnd, out slotFound);
			if (slotFound)
				return timeRange;
			timeRange = scaleController.GetPrevTimeRange(limitedEnd);
			if (!timeRange.IsEmpty)
				return timeRange;
			return scaleController.GetNextTimeRange(limitedEnd);
		}
		/// <summary>
		/// True when the first day is inside the limit, or lies before it while the last day
		/// reaches the limit start. days needs at least one item, since First is read
		/// unconditionally.
		/// </summary>
		internal static bool CheckValidDaysByStartDay(DateTimeRange limitedRange, IEnumerable<DateTime> days) {
			DateTime rangeEnd = limitedRange.End;
			// Stepping back one tick before taking the date makes the end exclusive: an end at the
			// midnight opening day N gives day N-1 as the last limited day. MinValue is kept as
			// is, since no tick precedes it.
			DateTime firstDate = days.First(), limitedStart = limitedRange.Start.Date, limitedEnd = (rangeEnd == DateTime.MinValue ? rangeEnd : rangeEnd.AddTicks(-1)).Date;
			return firstDate >= limitedStart && firstDate <= limitedEnd || firstDate < limitedStart && days.Last() >= limitedStart;
		}
		/// <summary>
		/// Only the first and last items are checked, so days are treated as ascending; a null or
		/// empty list gives false.
		/// </summary>
		internal static bool CheckValidDays(DateTimeRange limitedRange, IEnumerable<DateTime> days) {
			DateTime rangeEnd = limitedRange.End;
			DateTime limitedEnd = (rangeEnd == DateTime.MinValue ? rangeEnd : rangeEnd.AddTicks(-1)).Date;
			if (days != null && days.Count() > 0)
				if (days.First() >= limitedRange.Start.Date)
					return days.Last() <= limitedEnd;
			return false;
		}
		/// <summary>
		/// A null or empty list becomes a one-item collection holding start, and a zero-length
		/// limit gives count consecutive days from the limit start. A list starting before the
		/// limit is shifted to its start, or rebuilt as consecutive days from it if the shifted
		/// first day passes the last limited day. A list starting after the limit is shifted to
		/// that last day. Any other list passes through, even with a tail past the limit.
		/// </summary>
		internal static IEnumerable<DateTime> CoerceDays(DateTimeRange limitedRange, DateTime start, IEnumerable<DateTime> days) {
			if (days == null)
				return new ObservableCollection<DateTime>(start.Yield());
			int count = days.Count();
			if (count < 1)
				return new ObservableCollection<DateTime>(start.Yield());
			DateTime limitedStart = limitedRange.Start;
			if (limitedRange.Duration == TimeSpan.Zero)
				return DaysHelper.CreateContinuousDays(limitedStart.Date, count);
			DateTime firstDate = days.First();
			DateTime rangeEnd = limitedRange.End;
			DateTime limitedEnd = (rangeEnd == DateTime.MinValue ? rangeEnd : rangeEnd.AddTicks(-1)).Date;
			if (firstDate < limitedStart.Date) {
				ObservableCollection<DateTime> shifted = DaysHelper.CreateShiftedDays(days, limitedStart);
				if (shifted.First() > limitedEnd)
					return DaysHelper.CreateContinuousDays(limitedStart.Date, count);
				else
					return shifted;
			}
			else if (firstDate > limitedEnd)
				return DaysHelper.CreateShiftedDays(days, limitedEnd);
			else
				return days;
		}
		/// <summary>
		/// Returns null for null lists, unequal counts or empty lists, oldDays when the first day
		/// did not move, and newDays when the new list fits inside the limit. Otherwise the move is
		/// replayed from oldDays one day per step, for at most count steps. The step that crosses a
		/// limit edge yields a list pinned to that edge, or oldDays if no such list fits.
		/// </summary>
		internal static IEnumerable<DateTime> CoerceDaysOnShift(DateTimeRange limitedRange, IEnumerable<DateTime> oldDays, IEnumerable<DateTime> newDays) {
			if (oldDays == null || newDays == null)
				return null;
			int oldCount = oldDays.Count();
			int count = newDays.Count();
			if (oldCount != count || oldCount == 0)
				return null;
			DateTime day = newDays.First(), oldFirst = oldDays.First();
			if (oldFirst == day)
				return oldDays;
			DateTime limitedStart = limitedRange.Start.Date;
			DateTime limitedEnd = DaysHelper.GetActualEnd(limitedRange.End).Date;
			DateTime day1 = newDays.Last();
			if (day >= limitedStart && day1 <= limitedEnd)
				return newDays;
			IEnumerable<DateTime> result = oldDays;
			if (day < oldFirst) {
				for (int i = 0; i < count; i++) {
					IEnumerable<DateTime> previous = DaysHelper.TryShiftToPrevDayCore(result);
					DateTime first = previous.First();
					if (first < limitedStart) {
						if (previous.Contains(limitedStart)) {
							DateTime next = previous.Last().AddDays(1);
							return (next <= limitedEnd) ? new ObservableCollection<DateTime>(DaysHelper.GetSkippedDays(previous, 1).Concat(next.Yield())) : oldDays;
						}
						return new ObservableCollection<DateTime>(limitedStart.Yield().Concat(DaysHelper.GetSkippedDays(previous, 1)));
					}
					result = previous;
				}
			}
			else {
				for (int i = 0; i < count; i++) {
					IEnumerable<DateTime> next = DaysHelper.TryShiftToNextDayCore(result);
					DateTime last = next.Last();
					if (last > limitedEnd) {
						if (next.Contains(limitedEnd)) {
							DateTime earlier = next.First().AddDays(-1);
							return (earlier >= limitedStart) ? new ObservableCollection<DateTime>(earlier.Yield().Concat(DaysHelper.GetReducedDays(next, 1))) : oldDays;
						}
						return new ObservableCollection<DateTime>(DaysHelper.GetReducedDays(next, 1).Concat(limitedEnd.Yield()));
					}
					result = next;
				}
			}
			return result;
		}
		/// <summary>
		/// A shift of zero weeks keeps oldStart. Without a usable limit, or when weekCount is not
		/// positive, the start moves 7 days per week, so -2 weeks gives -14 days; a move that would
		/// pass DateTime.MinValue or MaxValue keeps oldStart instead. With a limit, null means the
		/// current view already lies outside the week-aligned limit.
		/// </summary>
		internal static DateTime? CreateWeekStartOnShift(DateTimeRange limitedRange, DayOfWeek firstDayOfWeek,
			DateTime oldVisibleStart, DateTime oldStart, int weekCount, int shiftedWeeks) {
			if (shiftedWeeks == 0)
				return oldStart;

			if (limitedRange.IsEmpty || !limitedRange.IsValid || weekCount <= 0) {
				TimeSpan delta = TimeSpan.FromDays(shiftedWeeks * 7);
				if (shiftedWeeks > 0)
					return (DateTime.MaxValue.Date - oldStart.Date < delta) ? oldStart : oldStart + delta;
				else
					return (oldStart.Date - DateTime.MinValue < -delta) ? oldStart : oldStart + delta;
			}
			DateTimeRange limitedWeekRange = DaysHelper.CreateWeekRange(limitedRange, firstDayOfWeek);
			TimeSpan visibleViewTimeSpan = TimeSpan.FromDays(weekCount * 7);
			DateTimeRange oldViewRange = new DateTimeRange(oldVisibleStart, visibleViewTimeSpan);
			if (!limitedWeekRange.Contains(oldViewRange))
				return null;

			DateTime limitedStart = limitedRange.Start;
			int delta2 = shiftedWeeks * 7;
			// Backward moves skip the week-by-week check; the result is only clamped to the limit
			// start.
			if (shiftedWeeks < 0) {
				if (oldStart - DateTime.MinValue < -TimeSpan.FromDays(delta2))
					return oldStart;
				DateTime date = oldStart.AddDays(delta2);
				return date < limitedStart ? limitedStart : date;
			}
			else {
				if (DateTime.MaxValue - oldStart < TimeSpan.FromDays(delta2))
					return oldStart;
				DateTime resultStart = oldStart;
				int lastShift = 0;
				DateTimeRange oldViewRange2 = new DateTimeRange(oldVisibleStart, visibleViewTimeSpan);
				// Steps forward one week at a time while the whole visible window of weekCount
				// weeks stays inside the week-aligned limit; lastShift counts the steps that fit.
				for (int i = 1; i <= shiftedWeeks; i++) {
					int delta3 = i * 7;
					resultStart = oldStart.AddDays(delta3);
					DateTime newVisibleStart = oldVisibleStart.AddDays(delta3);
					if (DateTime.MaxValue - newVisibleStart < visibleViewTimeSpan)
						return oldStart;
					oldViewRange2 = new DateTimeRange(newVisibleStart, visibleViewTimeSpan);
					if (!limitedWeekRange.Contains(oldViewRange2))
						break;
					lastShift = i;
				}
				if (lastShift == shiftedWeeks)
					return RoundDateByEnd(resultStart, limitedRange.End);

				// resultStart minus the window start always equals oldStart minus oldVisibleStart,
				// so this is oldStart plus lastShift weeks: with lastShift 1 it lands 7 days after
				// oldStart.
				if (limitedWeekRange.End <= oldViewRange2.Start || limitedWeekRange.End < oldViewRange2.End)
					return RoundDateByEnd(oldVisibleStart.AddDays(lastShift * 7) + (resultStart - oldViewRange2.Start), limitedRange.End);
				return RoundDateByEnd(oldStart + (oldViewRange2.Start - limitedWeekRange.Start), limitedRange.End);
			}
		}
		/// <summary>
		/// Trims weekend days off both limit ends (returning null if nothing is left) and aligns
		/// the visible start to its week. It then runs the week shift and snaps a result that falls
		/// on a non-work day to the nearest work day, rounded by the trimmed end.
		/// </summary>
		internal static DateTime? CreateWorkWeekStartOnShift(DateTimeRange limitedRange, WeekDays workDays, DayOfWeek firstDayOfWeek,
			DateTime oldVisibleStart, DateTime oldStart, int weekCount, int shiftedWeeks) {
			DateTimeRange? prepared = DaysHelper.RemoveFirstAndLastWeekendDays(limitedRange.Start, DaysHelper.GetActualEnd(limitedRange.End), workDays);
			if (!prepared.HasValue)
				return null;
			DateTime? weekResult = CreateWeekStartOnShift(prepared.Value, firstDayOfWeek,
				DaysHelper.CreateWeekStart(oldVisibleStart, firstDayOfWeek), oldStart, weekCount, shiftedWeeks);
			if (!weekResult.HasValue)
				return null;
			DateTime weekStart = weekResult.Value;
			if (DaysHelper.IsWorkDay(weekStart.DayOfWeek, workDays))
				return weekStart;
			DateTime? resultStart = DaysHelper.FindNearestWorkDay(weekStart, firstDayOfWeek, workDays);
			return RoundDateByEnd(((resultStart.HasValue) ? resultStart.Value : weekStart), prepared.Value.End);
		}
		/// <summary>
		/// Moves the controller one interval at a time. On the first step that leaves the
		/// scale-rounded limit, it moves back and returns the last accepted start. The controller
		/// stays at that position afterwards. Zero intervals returns newStart without moving it.
		/// </summary>
		internal static DateTime CoerceTimelineStartOnShift(DateTimeRange limitedRange, TimeScaleController scaleController, DateTimeRange oldVisibleRange,
			DateTime newStart, int changeIntervals) {
			DateTimeRange preparedLimitedRange = DaysHelper.CreateRoundedRange(scaleController.MainScaleInfo.Scale, limitedRange);
			if (changeIntervals == 0)
				return newStart;
			int direction = changeIntervals > 0 ? 1 : -1;
			changeIntervals = Math.Abs(changeIntervals);
			DateTimeRange prev = oldVisibleRange, intermediateRange = oldVisibleRange;
			bool outside = false;
			for (int i = 1; i <= changeIntervals; i++) {
				prev = intermediateRange;
				scaleController.Move(direction);
				intermediateRange = new DateTimeRange(scaleController.Start, scaleController.End);
				if (!preparedLimitedRange.Contains(intermediateRange)) {
					outside = true;
					scaleController.Move(-direction);
					break;
				}
			}
			if (!outside)
				return intermediateRange.Start;
			return prev.Start;
		}
		/// <summary>
		/// Dates past the normalized limit end become the day before the raw limit end.
		/// </summary>
		static DateTime RoundDateByEnd(DateTime date, DateTime limitedEnd) {
			DateTime actualEnd = DaysHelper.GetActualEnd(limitedEnd);
			return (date <= actualEnd) ? date : limitedEnd.AddDays(-1);
		}
		static DateTimeRange CreateActualLimitedRange(DateTimeRange limitedRange) {
			return new DateTimeRange(limitedRange.Start, DaysHelper.GetActualEnd(limitedRange.End));
		}
	}
}

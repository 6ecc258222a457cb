/*
 * Static date helpers that the limit calculators use to build, shift and round lists of day dates
 * and week-aligned ranges. The shifting methods return a new ObservableCollection instead of
 * changing the input. They guard the ends of the DateTime range: single-day shifts return an
 * unchanged copy when the edge day is already the first or last representable date, and the
 * appenders stop before overflow. Week helpers align dates to a given first day of week, and
 * work-day helpers test a DayOfWeek against a WeekDays flag set.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;

namespace DevExpress.Xpf.Scheduling.Internal {
	static class DaysHelper {
		/// <summary>
		/// Slides the whole list one day forward by dropping the first day and appending the day
		/// after the last, so days 1,2,3 become 2,3,4; null or empty input returns null.
		/// </summary>
		internal static IEnumerable<DateTime> TryShiftToNextDay(IEnumerable<DateTime> oldDays) {
			if(CheckEmptyDays(oldDays)) return null;
			if(!CheckValidLastDay(oldDays)) return new ObservableCollection<DateTime>(oldDays);
			return new ObservableCollection<DateTime>(TryShiftToNextDayCore(oldDays));
		}
		/// <summary>
		/// Repeats the one-day slide until the window holds at least one work day or its last day
		/// reaches DateTime.MaxValue.Date; with no work days set it slides once. Example: a
		/// Saturday, Sunday pair with Monday to Friday as work days slides once to Sunday, Monday
		/// and stops.
		/// </summary>
		internal static IEnumerable<DateTime> TryShiftToNextWorkDay(IEnumerable<DateTime> oldDays, WeekDays workDays) {
			if(CheckEmptyDays(oldDays)) return null;
			if(!CheckValidLastDay(oldDays)) return new ObservableCollection<DateTime>(oldDays);
			if(workDays == WeekDays.None) return new ObservableCollection<DateTime>(TryShiftToNextDayCore(oldDays));
			IEnumerable<DateTime> shiftedDays = oldDays;
			do {
				shiftedDays = new ObservableCollection<DateTime>(TryShiftToNextDayCore(shiftedDays));
			} while(CheckValidLastDay(shiftedDays) && !CheckValidWorkDays(shiftedDays, workDays));
			return shiftedDays;
		}
		/// <summary>
		/// Mirror of TryShiftToNextDay: prepends the day before the first and drops the last day,
		/// stopping at DateTime.MinValue.Date.
		/// </summary>
		internal static IEnumerable<DateTime> TryShiftToPrevDay(IEnumerable<DateTime> oldDays) {
			if(CheckEmptyDays(oldDays)) return null;
			if(!CheckValidFirstDay(oldDays)) return new ObservableCollection<DateTime>(oldDays);
			return new ObservableCollection<DateTime>(TryShiftToPrevDayCore(oldDays));
		}
		internal static IEnumerable<DateTime> TryShiftToPrevWorkDay(IEnumerable<DateTime> oldDays, WeekDays workDays) {
			if(CheckEmptyDays(oldDays)) return null;
			if(!CheckValidFirstDay(oldDays)) return new ObservableCollection<DateTime>(oldDays);
			if(workDays == WeekDays.None) return new ObservableCollection<DateTime>(TryShiftToPrevDayCore(oldDays));
			IEnumerable<DateTime> shiftedDays = oldDays;
			do {
				shiftedDays = new ObservableCollection<DateTime>(TryShiftToPrevDayCore(shiftedDays));
			} while(CheckValidFirstDay(shiftedDays) && !CheckValidWorkDays(shiftedDays, workDays));
			return shiftedDays;
		}
		/// <summary>
		/// Returns true when each date is exactly one day after the one before it; zero or one date
		/// counts as continuous.
		/// </summary>
		internal static bool IsContinuousDays(IEnumerable<DateTime> days) {
			int count = days.Count();
			if(count <= 1) return true;
			DateTime lastDay = days.First();
			days = days.Skip(1);
			foreach(DateTime day in days) {
				if(day != lastDay.AddDays(1)) return false;
				lastDay = day;
				days = days.Skip(1);
			}
			return true;
		}
		internal static bool IsWorkDay(DayOfWeek day, WeekDays workDays) {
			return workDays.HasFlag(DateTimeHelper.ToWeekDays(day));
		}
		internal static IEnumerable<DateTime> TryCreateDays(DateTimeRange range) {
			if(range.IsEmpty || !range.IsValid)
				return null;
			return DateTimeHelper.CreateRoundedDateList(range.Start, range.End);
		}
		/// <summary>
		/// Shifts every day forward by the span from first to last day plus one, so days 1 to 5 of
		/// a month become days 6 to 10; days that would pass DateTime.MaxValue are left out.
		/// </summary>
		internal static ObservableCollection<DateTime> CreateNextDays(IEnumerable<DateTime> oldDays) {
			int oldCount = GetDaysDuration(oldDays);
			TimeSpan shiftedSpan = TimeSpan.FromDays(oldCount);
			IEnumerable<DateTime> dateRange = oldDays.Where(d => DateTime.MaxValue - d >= shiftedSpan);
			return CreateShiftedDaysCore(dateRange, oldCount);
		}
		/// <summary>
		/// Backward counterpart of CreateNextDays: the span is negated, so days 6 to 10 become days
		/// 1 to 5.
		/// </summary>
		internal static ObservableCollection<DateTime> CreatePrevDays(IEnumerable<DateTime> oldDays) {
			int oldCount = -GetDaysDuration(oldDays);
			TimeSpan shiftedSpan = TimeSpan.FromDays(oldCount);
			IEnumerable<DateTime> dateRange = oldDays.Where(d => DateTime.MinValue - d <= shiftedSpan);
			return CreateShiftedDaysCore(dateRange, oldCount);
		}
		/// <summary>
		/// Moves a day list so it starts at newStart while keeping its count. A shift of at least
		/// the covered span gives count consecutive days from newStart. Moving forward keeps the
		/// days at or after newStart and appends consecutive days, so 1,2,3,4 moved to start on day
		/// 3 gives 3,4,5,6. Moving back fills in the missing leading days and drops the same number
		/// from the tail, so 3,4,5,6 moved to start on day 1 gives 1,2,3,4.
		/// </summary>
		internal static ObservableCollection<DateTime> CreateShiftedDays(IEnumerable<DateTime> oldDays, DateTime newStart) {
			DateTime oldStart = oldDays.First();
			if(oldStart == newStart) return new ObservableCollection<DateTime>(oldDays);
			int oldShift = (newStart - oldStart).Days;
			int oldCount = GetDaysDuration(oldDays);
			int days = oldDays.Count();
			if(Math.Abs(oldShift) >= oldCount)
				return CreateContinuousDays(newStart, days);
			ObservableCollection<DateTime> rangeDays = new ObservableCollection<DateTime>();
			if(oldShift > 0) {
				AppendLargerDays(rangeDays, oldDays, newStart);
				int retainedCount = rangeDays.Count;
				AppendContinuousDays(rangeDays, retainedCount == 0 ? newStart : rangeDays[retainedCount - 1].AddDays(1), days - retainedCount);
				return rangeDays;
			}
			int invertedShift = (-oldShift) % oldCount;
			AppendContinuousDays(rangeDays, newStart, invertedShift);
			AppendDays(rangeDays, oldDays.Take(days - invertedShift));
			return rangeDays;
		}
		internal static ObservableCollection<DateTime> CreateContinuousDays(DateTime start, int count) {
			ObservableCollection<DateTime> days = new ObservableCollection<DateTime>();
			AppendContinuousDays(days, start.Date, count);
			return days;
		}
		internal static ObservableCollection<DateTime> CopyFrom(IEnumerable<DateTime> source) {
			ObservableCollection<DateTime> days = new ObservableCollection<DateTime>();
			AppendDays(days, source);
			return days;
		}
		/// <summary>
		/// Expands a range to whole weeks. The start moves back to the week start, and the
		/// day-rounded end is pushed out to the next multiple of seven days. With Monday first,
		/// Wednesday morning to Friday noon gives Monday to the following Monday. A zero-day span
		/// still gets one week, and one week is removed when the end would pass DateTime.MaxValue.
		/// </summary>
		internal static DateTimeRange CreateWeekRange(DateTimeRange range, DayOfWeek firstDayOfWeek) {
			DateTime start = CreateWeekStart(range.Start, firstDayOfWeek);
			DateTime end = CreateDayRoundedEnd(range.End);
			TimeSpan weekSpan = DateTimeHelper.WeekSpan;
			int weekDays = weekSpan.Days;
			int days = (int)(end - start).Days;
			if(days == 0)
				days = weekDays;
			else if(days % weekDays != 0)
				days = weekDays * (days / weekDays + 1);
			TimeSpan daySpan = TimeSpan.FromDays(days);
			if(DateTime.MaxValue - start - daySpan < TimeSpan.Zero)
				daySpan -= weekSpan;
			DateTime actualEnd = start + daySpan;
			if(start >= actualEnd)
				start = start - weekSpan;
			return new DateTimeRange(start, actualEnd);
		}
		/// <summary>
		/// Steps back to the latest firstDayOfWeek at midnight; near the minimum date
		/// CreateWeekOffset may step forward instead, and near the maximum ValidWeekStart pulls the
		/// result a week back so a full week still fits.
		/// </summary>
		internal static DateTime CreateWeekStart(DateTime date, DayOfWeek firstDayOfWeek) {
			if(date.DayOfWeek != firstDayOfWeek)
				return ValidWeekStart(date.Date - CreateWeekOffset(date, firstDayOfWeek));
			return ValidWeekStart(date.Date);
		}
		/// <summary>
		/// Searches outward from date, one day forward then one day back at each distance, but only
		/// inside date's own week, so the forward day wins a tie; returns null when the week has no
		/// work day.
		/// </summary>
		internal static DateTime? FindNearestWorkDay(DateTime date, DayOfWeek firstDayOfWeek, WeekDays workDays) {
			DateTime weekStart = CreateWeekStart(date, firstDayOfWeek);
			DateTime weekEnd = weekStart.AddDays(7);
			for(int i = 0; i < 7; i++) {
				DateTime forwardDate = date.AddDays(i);
				if(forwardDate < weekEnd && IsWorkDay(forwardDate.DayOfWeek, workDays))
					return forwardDate;
				DateTime backwardDate = date.AddDays(-i);
				if(backwardDate >= weekStart && IsWorkDay(backwardDate.DayOfWeek, workDays))
					return backwardDate;
			}
			return null; 
		}
		/// <summary>
		/// True only when the count is a positive multiple of seven and every block of seven starts
		/// on firstDayOfWeek and spans exactly six days from its first to its last date.
		/// </summary>
		internal static bool IsWholeWeekDays(IEnumerable<DateTime> days, DayOfWeek firstDayOfWeek) {
			int daysCount = days.Count();
			if(daysCount == 0 || daysCount % 7 != 0)
				return false;
			int weekCount = daysCount / 7;
			TimeSpan span = TimeSpan.FromDays(6);
			for(int i = 0; i < weekCount; i++) {
				IEnumerable<DateTime> range = days.Take(7);
				DateTime start = range.First();
				if(start.DayOfWeek != firstDayOfWeek || range.Last() - start != span)
					return false;
				days = days.Skip(7);
			}
			return true;
		}
		internal static TimeSpan CreateWeekOffset(DateTime newStart, DateTime oldStart, DayOfWeek firstDayOfWeek) {
			return CreateWeekStart(newStart, firstDayOfWeek) - CreateWeekStart(oldStart, firstDayOfWeek);
		}
		internal static IEnumerable<DateTime> TryShiftToNextDayCore(IEnumerable<DateTime> oldDays) {
			return GetSkippedDays(oldDays, 1).Concat(CreateShiftedDays(oldDays.Last(), 1));
		}
		internal static IEnumerable<DateTime> TryShiftToPrevDayCore(IEnumerable<DateTime> oldDays) {
			return CreateShiftedDays(oldDays.First(), -1).Concat(GetReducedDays(oldDays, 1));
		}
		internal static IEnumerable<DateTime> GetReducedDays(IEnumerable<DateTime> days, int count) {
			return days.Take(days.Count() - 1);
		}
		internal static IEnumerable<DateTime> GetSkippedDays(IEnumerable<DateTime> days, int count) {
			return days.Skip(count);
		}
		internal static DateTimeRange CreateRoundedRange(ITimeScale baseTimeScale, DateTimeRange range) {
			return new DateTimeRange(
				baseTimeScale.Floor(range.Start),
				baseTimeScale.Ceil(range.End));
		}
		internal static DateTimeRange CreateRoundedRange(ITimeScale baseTimeScale, DateTime start) {
			start = baseTimeScale.Floor(start);
			return new DateTimeRange(start, start + baseTimeScale.GetDuration());
		}
		/// <summary>
		/// Trims non-work days from both ends: searches up to seven days forward from start and
		/// back from end for a work day, and returns null if none is found, a step would overflow,
		/// or the trimmed start passes the trimmed end.
		/// </summary>
		internal static DateTimeRange? RemoveFirstAndLastWeekendDays(DateTime start, DateTime end, WeekDays workDays) {
			DateTime? actualStart = new Nullable<DateTime>();
			for(int i = 0; i < 7; i++) {
				TimeSpan shiftedSpan = TimeSpan.FromDays(i);
				if(DateTime.MaxValue - start < shiftedSpan)
					return null;
				DateTime shiftedStart = start + shiftedSpan;
				if(IsWorkDay(shiftedStart.DayOfWeek, workDays)) {
					actualStart = shiftedStart;
					break;
				}
			}
			if(actualStart.HasValue) {
				for(int i = 0; i < 7; i++) {
					TimeSpan shiftedSpan = TimeSpan.FromDays(i);
					if(end - DateTime.MinValue < shiftedSpan)
						return null;
					DateTime shiftedEnd = end - shiftedSpan;
					if(IsWorkDay(shiftedEnd.DayOfWeek, workDays)) {
						DateTime minStart = actualStart.Value;
						if(minStart <= shiftedEnd)
							return new DateTimeRange(minStart, shiftedEnd);
						return null;
					}
				}
			}
			return null;
		}
		/// <summary>
		/// Turns an exclusive end into the last included tick, leaving DateTime.MinValue as it is
		/// so it cannot underflow.
		/// </summary>
		internal static DateTime GetActualEnd(DateTime end) {
			if(end != DateTime.MinValue)
				return end.AddTicks(-1);
			return end;
		}
		/// <summary>
		/// Rounds up to the next midnight unless the value is already at one; within a day of the
		/// maximum it returns DateTime.MaxValue.
		/// </summary>
		static DateTime CreateDayRoundedEnd(DateTime end) {
			if(end > DateTime.MaxValue - TimeSpan.FromDays(1))
				return DateTime.MaxValue;
			DateTime candidate = end.Date;
			if(candidate != end)
				return candidate.AddDays(1);
			return candidate;
		}
		static ObservableCollection<DateTime> CreateShiftedDaysCore(IEnumerable<DateTime> source, int shiftedDays) {
			ObservableCollection<DateTime> oDates = new ObservableCollection<DateTime>();
			foreach (DateTime date in source) {
				oDates.Add(date.AddDays(shiftedDays));
			}
			return oDates;
		}
		/// <summary>
		/// Always adds start, then up to count-1 following days, stopping before DateTime.MaxValue
		/// would be exceeded.
		/// </summary>
		static void AppendContinuousDays(ObservableCollection<DateTime> target, DateTime start, int count) {
			DateTime day = start;
			target.Add(day);
			for(int i = 1; i < count; i++) {
				if(DateTime.MaxValue - day < TimeSpan.FromDays(1))
					return;
				day = day.AddDays(1);
				target.Add(day);
			}
		}
		static void AppendLargerDays(ObservableCollection<DateTime> target, IEnumerable<DateTime> source, DateTime value) {
			foreach(DateTime day in source) {
				if(day >= value)
					target.Add(day);
			}
		}
		static void AppendDays(ObservableCollection<DateTime> target, IEnumerable<DateTime> source) {
			foreach(DateTime day in source) {
				target.Add(day);
			}
		}
		/// <summary>
		/// Calendar days covered from first to last, inclusive, which is more than the count when
		/// the list has gaps.
		/// </summary>
		static int GetDaysDuration(IEnumerable<DateTime> days) {
			return (days.Last() - days.First()).Days + 1;
		}
		static IEnumerable<DateTime> CreateShiftedDays(DateTime start, int days) {
			return start.AddDays(days).Yield();
		}
		static bool CheckValidWorkDays(IEnumerable<DateTime> days, WeekDays workDays) {
			foreach(DateTime d in days) {
				if(IsWorkDay(d.DayOfWeek, workDays))
					return true;
			}
			return false;
		}
		static bool CheckEmptyDays(IEnumerable<DateTime> days) {
			return days == null || days.Count() < 1;
		}
		static bool CheckValidLastDay(IEnumerable<DateTime> days) {
			return days.Last() != DateTime.MaxValue.Date;
		}
		static bool CheckValidFirstDay(IEnumerable<DateTime> days) {
			return days.First() != DateTime.MinValue.Date;
		}
		static DateTime ValidWeekStart(DateTime date) {
			TimeSpan weekSpan = DateTimeHelper.WeekSpan;
			DateTime day = date.Date;
			return DateTime.MaxValue - date < weekSpan ? day - weekSpan : day;
		}
		/// <summary>
		/// Days back from date to the preceding firstDayOfWeek: a Thursday with Monday first gives
		/// (4+7-1)%7 = 3; if that would go below tick zero, the offset becomes negative and moves
		/// forward instead.
		/// </summary>
		static TimeSpan CreateWeekOffset(DateTime date, DayOfWeek firstDayOfWeek) {
			int diff = ((int)date.DayOfWeek + 7 - (int)firstDayOfWeek) % 7;
			TimeSpan weekOffset = TimeSpan.FromDays(diff);
			if(date.Ticks < weekOffset.Ticks)
				weekOffset = TimeSpan.FromDays(diff - 7);
			return weekOffset;
		}
	}
}

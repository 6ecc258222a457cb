/*
 * Turns date navigator actions into changes of the scheduler's active view and visible range.
 * ChangeViewAndUpdateIntervals takes a set of picked days, and ShiftIntervals takes a time offset.
 * Each entry point checks its inputs, then dispatches on the active view's type to a per-view
 * overload. The ChangeView overloads may switch ActiveViewIndex to a Week, Month or Day view,
 * depending on how many days were picked and whether they form whole weeks. They then call the
 * matching UpdateIntervals, which builds the visible intervals and a selected interval and coerces
 * both to the limit interval when one is set.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Data.Extensions;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.Xpf.Scheduling;
using DevExpress.XtraScheduler;
namespace DevExpress.Xpf.Scheduling.Internal {
    static class DateNavigatorOperationsHelper {
        #region Methods
        internal static void ChangeViewAndUpdateIntervals(SchedulerControl scheduler, IEnumerable<DateTime> days) {
            if(scheduler == null) return;
            if(days == null) return;
            // The per-view overloads call First and Last on days, so an empty sequence must stop
            // here.
            if(days.Count() == 0) return;
            ViewBase view = scheduler.ActiveView;
            if(view == null) return;
            if(view.Scheduler == null) return;
            // Casts are tried in this fixed order, and the first that succeeds wins. An active
            // view of none of the five types is left unchanged.
            DayView dayView = view as DayView;
            if(dayView != null) {
                ChangeViewAndUpdateIntervals(dayView, days);
                return;
            }
            WorkWeekView workWeekView = view as WorkWeekView;
            if(workWeekView != null) {
                ChangeViewAndUpdateIntervals(workWeekView, days);
                return;
            }
            WeekView weekView = view as WeekView;
            if(weekView != null) {
                ChangeViewAndUpdateIntervals(weekView, days);
                return;
            }
            MonthView monthView = view as MonthView;
            if(monthView != null) {
                ChangeViewAndUpdateIntervals(monthView, days);
                return;
            }
            TimelineView timelineView = view as TimelineView;
            if(timelineView != null) {
                ChangeViewAndUpdateIntervals(timelineView, days);
                return;
            }
        }
        internal static void ShiftIntervals(SchedulerControl scheduler, TimeSpan shift) {
            if(scheduler == null) return;
            // A zero shift would move nothing, so the call returns before any view work.
            if(shift == TimeSpan.Zero) return;
            ViewBase view = scheduler.ActiveView;
            if(view == null) return;
            if(view.Scheduler == null) return;
            DayView dayView = view as DayView;
            if(dayView != null) {
                ShiftIntervals(dayView, shift);
                return;
            }
            WorkWeekView workWeekView = view as WorkWeekView;
            if(workWeekView != null) {
                ShiftIntervals(workWeekView, shift);
                return;
            }
            WeekView weekView = view as WeekView;
            if(weekView != null) {
                ShiftIntervals(weekView, shift);
                return;
            }
            MonthView monthView = view as MonthView;
            if(monthView != null) {
                ShiftIntervals(monthView, shift);
                return;
            }
            TimelineView timelineView = view as TimelineView;
            if(timelineView != null) {
                ShiftIntervals(timelineView, shift);
                return;
            }
        }
        /// <summary>
        /// Shifts from the scheduler's Start rather than from the start of the visible intervals.
        /// The visible days are moved by the coerced delta, not by the requested shift. If the
        /// limit calculator pulls newStart back to the current start, delta is zero and nothing is
        /// updated.
        /// </summary>
        private static void ShiftIntervals(DayView view, TimeSpan shift) {
            SchedulerControl schedulerControl = view.Scheduler;
            TimeIntervalCollection visibleIntervals = schedulerControl.InnerVisibleIntervals;
            DateTime start = schedulerControl.Start;
            DateTime newStart = UpdateDateTime(start, shift);
            if(view.HasLimitInterval) newStart = new DayLimitIntervalCalculator(view).CoerceStart(newStart);
            TimeSpan delta = newStart - start;
            if(delta != TimeSpan.Zero) UpdateIntervals(view, CreateShiftedDays(visibleIntervals, delta));
        }
        /// <summary>
        /// Whole-week picks leave the day view. Exactly seven days beginning on FirstDayOfWeek go
        /// to a WeekView. Other whole-week picks go to a MonthView. If neither view exists, or the
        /// days are not whole weeks, the day view stays and shows the days as given.
        /// </summary>
        private static void ChangeViewAndUpdateIntervals(DayView view, IEnumerable<DateTime> days) {
            SchedulerControl schedulerControl = view.Scheduler;
            if(DaysHelper.IsWholeWeekDays(days, schedulerControl.FirstDayOfWeek)) {
                int viewIndex;
                if(days.Count() == 7) {
                    if(days.First().DayOfWeek == schedulerControl.FirstDayOfWeek) {
                        viewIndex = schedulerControl.Views.FindIndex(v => v is WeekView);
                        if(viewIndex != -1) {
                            // The cast on the next line assumes that setting ActiveViewIndex makes
                            // that view active at once.
                            schedulerControl.ActiveViewIndex = viewIndex;
                            UpdateIntervals((WeekView)schedulerControl.ActiveView, days);
                            return;
                        }
                    }
                }
                viewIndex = schedulerControl.Views.FindIndex(v => v is MonthView);
                if(viewIndex != -1) {
                    schedulerControl.ActiveViewIndex = viewIndex;
                    UpdateIntervals((MonthView)schedulerControl.ActiveView, days);
                    return;
                }
            }
            UpdateIntervals(view, days);
        }
        /// <summary>
        /// When a limit interval is set and the days fail the start-day check, the call returns and
        /// the view keeps its old range. Otherwise the picked days become the visible days. The
        /// selection is rebuilt between the first and last day, using the base time scale's
        /// duration.
        /// </summary>
        private static void UpdateIntervals(DayView view, IEnumerable<DateTime> days) {
            bool hasLimitInterval = view.HasLimitInterval;
            if(hasLimitInterval && !LimitIntervalHelper.CheckValidDaysByStartDay(view.Scheduler.LimitInterval, days)) return;
            SchedulerControl schedulerControl = view.Scheduler;
            ITimeScale timeScale = view.GetBaseTimeScale();
            DateTimeRange timeRange = CreateValidSelectedInterval(schedulerControl.SelectedInterval, timeScale.GetDuration(), days.First(), days.Last());
            if(hasLimitInterval) timeRange = LimitIntervalHelper.CoerceDaysSelectedInterval(timeScale, view.Scheduler.LimitInterval, timeRange, schedulerControl.SelectedInterval);
            VisibleIntervalsHelper.Update(view, days, timeRange);
            view.UpdateVisibleIntervals();
        }
        /// <summary>
        /// Starts from the first visible interval. The offset is computed by
        /// DaysHelper.CreateWeekOffset from the coerced start and the first day of the week, not
        /// taken as the raw difference. A zero offset leaves the view unchanged.
        /// </summary>
        private static void ShiftIntervals(WorkWeekView view, TimeSpan shift) {
            SchedulerControl schedulerControl = view.Scheduler;
            TimeIntervalCollection visibleIntervals = schedulerControl.InnerVisibleIntervals;
            DateTime start = visibleIntervals.Start;
            DateTime newStart = UpdateDateTime(start, shift);
            DayOfWeek firstDayOfWeek = schedulerControl.FirstDayOfWeek;
            if(view.HasLimitInterval) newStart = new WorkWeekLimitIntervalCalculator(view).CoerceStart(newStart);
            TimeSpan offset = DaysHelper.CreateWeekOffset(newStart, start, firstDayOfWeek);
            if(offset != TimeSpan.Zero) UpdateIntervals(view, CreateShiftedDays(visibleIntervals, offset));
        }
        /// <summary>
        /// A single picked day stays in the work-week view. Other picks follow the week and month
        /// rules, then fall back to a DayView, and only keep the work-week view when no DayView
        /// exists.
        /// </summary>
        private static void ChangeViewAndUpdateIntervals(WorkWeekView view, IEnumerable<DateTime> days) {
            int count = days.Count();
            if(count == 1) {
                UpdateIntervals(view, days);
                return;
            }
            SchedulerControl schedulerControl = view.Scheduler;
            int viewIndex;
            if(DaysHelper.IsWholeWeekDays(days, schedulerControl.FirstDayOfWeek)) {
                if(count == 7) {
                    if(days.First().DayOfWeek == schedulerControl.FirstDayOfWeek) {
                        viewIndex = schedulerControl.Views.FindIndex(v => v is WeekView);
                        if(viewIndex != -1) {
                            schedulerControl.ActiveViewIndex = viewIndex;
                            UpdateIntervals((WeekView)schedulerControl.ActiveView, days);
                            return;
                        }
                    }
                }
                viewIndex = schedulerControl.Views.FindIndex(v => v is MonthView);
                if(viewIndex != -1) {
                    schedulerControl.ActiveViewIndex = viewIndex;
                    UpdateIntervals((MonthView)schedulerControl.ActiveView, days);
                    return;
                }
            }
            viewIndex = schedulerControl.Views.FindIndex(v => v is DayView);
            if(viewIndex != -1) {
                schedulerControl.ActiveViewIndex = viewIndex;
                UpdateIntervals((DayView)schedulerControl.ActiveView, days);
                return;
            }
            UpdateIntervals(view, days);
        }
        private static void UpdateIntervals(WorkWeekView view, IEnumerable<DateTime> days) {
            bool hasLimitInterval = view.HasLimitInterval;
            SchedulerControl schedulerControl = view.Scheduler;
            if(hasLimitInterval && !LimitIntervalHelper.CheckValidDaysByStartDay(schedulerControl.LimitInterval, days)) return;
            // The visible work week is built only from the first picked day, FirstDayOfWeek and
            // WorkDays. The other days matter only for the limit check above.
            DayIntervalCollection dayIntervals = VisibleIntervalsHelper.CreateWorkWeekIntervals(days.First(), schedulerControl.FirstDayOfWeek, schedulerControl.WorkDays);
            DateTime start = dayIntervals.Start;
            ITimeScale timeScale = view.GetBaseTimeScale();
            DateTimeRange timeRange = CreateValidSelectedInterval(schedulerControl.SelectedInterval, view.GetBaseTimeScale().GetDuration(), start, dayIntervals.End);
            if(hasLimitInterval) timeRange = LimitIntervalHelper.CoerceWorkWeekSelectedInterval(timeScale, schedulerControl.LimitInterval, schedulerControl.WorkDays, schedulerControl.FirstDayOfWeek, timeRange, schedulerControl.SelectedInterval);
            VisibleIntervalsHelper.Update(view, start, timeRange);
            view.UpdateVisibleIntervals();
        }
        /// <summary>
        /// Same offset rule as the work-week shift, but with the week limit calculator.
        /// </summary>
        private static void ShiftIntervals(WeekView view, TimeSpan shift) {
            SchedulerControl schedulerControl = view.Scheduler;
            TimeIntervalCollection visibleIntervals = schedulerControl.InnerVisibleIntervals;
            DateTime visibleStart = visibleIntervals.Start;
            DateTime newStart = UpdateDateTime(visibleStart, shift);
            DayOfWeek firstDayOfWeek = schedulerControl.FirstDayOfWeek;
            if(view.HasLimitInterval) newStart = new WeekLimitIntervalCalculator(view).CoerceStart(newStart);
            TimeSpan offset = DaysHelper.CreateWeekOffset(newStart, visibleStart, firstDayOfWeek);
            if(offset != TimeSpan.Zero) UpdateIntervals(view, CreateShiftedDays(visibleIntervals, offset));
        }
        /// <summary>
        /// One day, or exactly seven days beginning on FirstDayOfWeek, stay in the week view. Other
        /// whole-week picks go to a MonthView when one exists. Anything else goes to a DayView, or
        /// stays here when there is none.
        /// </summary>
        private static void ChangeViewAndUpdateIntervals(WeekView view, IEnumerable<DateTime> days) {
            int count = days.Count();
            if(count == 1) {
                UpdateIntervals(view, days);
                return;
            }
            SchedulerControl schedulerControl = view.Scheduler;
            int viewIndex;
            if(DaysHelper.IsWholeWeekDays(days, schedulerControl.FirstDayOfWeek)) {
                if(count == 7) {
                    if(days.First().DayOfWeek == schedulerControl.FirstDayOfWeek) {
                        UpdateIntervals(view, days);
                        return;
                    }
                }
                viewIndex = schedulerControl.Views.FindIndex(v => v is MonthView);
                if(viewIndex != -1) {
                    schedulerControl.ActiveViewIndex = viewIndex;
                    UpdateIntervals((MonthView)schedulerControl.ActiveView, days);
                    return;
                }
            }
            viewIndex = schedulerControl.Views.FindIndex(v => v is DayView);
            if(viewIndex != -1) {
                schedulerControl.ActiveViewIndex = viewIndex;
                UpdateIntervals((DayView)schedulerControl.ActiveView, days);
                return;
            }
            UpdateIntervals(view, days);
        }
        private static void UpdateIntervals(WeekView view, IEnumerable<DateTime> days) {
            bool hasLimitInterval = view.HasLimitInterval;
            if(hasLimitInterval && !LimitIntervalHelper.CheckValidDaysByStartDay(view.Scheduler.LimitInterval, days)) return;
            SchedulerControl schedulerControl = view.Scheduler;
            // The shown week is built around the first picked day. The selection is bounded by
            // that week's start and end, not by the picked days.
            DayIntervalCollection dayIntervals = VisibleIntervalsHelper.CreateWeekIntervals(days.First(), schedulerControl.FirstDayOfWeek);
            DateTime start = dayIntervals.Start;
            ITimeScale timeScale = view.GetBaseTimeScale();
            DateTimeRange timeRange = CreateValidSelectedInterval(schedulerControl.SelectedInterval, timeScale.GetDuration(), start, dayIntervals.End);
            if(hasLimitInterval) timeRange = LimitIntervalHelper.CoerceDaysSelectedInterval(timeScale, view.Scheduler.LimitInterval, timeRange, schedulerControl.SelectedInterval);
            VisibleIntervalsHelper.Update(view, start, timeRange);
            view.UpdateVisibleIntervals();
        }
        private static void ShiftIntervals(MonthView view, TimeSpan shift) {
            SchedulerControl schedulerControl = view.Scheduler;
            TimeIntervalCollection visibleIntervals = schedulerControl.InnerVisibleIntervals;
            DateTime visibleStart = visibleIntervals.Start;
            DateTime newStart = UpdateDateTime(visibleStart, shift);
            DayOfWeek firstDayOfWeek = schedulerControl.FirstDayOfWeek;
            // Coercion here depends on IsCustomLimitInterval, unlike the other shifts, which use
            // the view's HasLimitInterval.
            if(schedulerControl.IsCustomLimitInterval) newStart = new MonthLimitIntervalCalculator(view).CoerceStart(newStart);
            TimeSpan offset = DaysHelper.CreateWeekOffset(newStart, visibleStart, firstDayOfWeek);
            if(offset != TimeSpan.Zero) UpdateIntervals(view, CreateShiftedDays(visibleIntervals, offset));
        }
        /// <summary>
        /// The number of week rows is derived from the first day and the day count, and is then
        /// passed on as weekIntervals.Count. The limit coercion here receives no previous
        /// selection.
        /// </summary>
        private static void UpdateIntervals(MonthView view, IEnumerable<DateTime> days) {
            bool hasLimitInterval = view.HasLimitInterval;
            if(hasLimitInterval && !LimitIntervalHelper.CheckValidDaysByStartDay(view.Scheduler.LimitInterval, days)) return;
            SchedulerControl schedulerControl = view.Scheduler;
            WeekIntervalCollection weekIntervals = VisibleIntervalsHelper.CreateMonthIntervals(days.First(), days.Count(), schedulerControl.FirstDayOfWeek);
            DateTime start = weekIntervals.Start;
            ITimeScale timeScale = view.GetBaseTimeScale();
            DateTimeRange timeRange = CreateValidSelectedInterval(schedulerControl.SelectedInterval, timeScale.GetDuration(), start, weekIntervals.End);
            if(hasLimitInterval) timeRange = LimitIntervalHelper.CoerceMonthSelectedInterval(timeScale, view.Scheduler.LimitInterval, timeRange);
            VisibleIntervalsHelper.Update(view, start, timeRange, weekIntervals.Count);
            view.UpdateVisibleIntervals();
        }
        /// <summary>
        /// Whole weeks stay in the month view, except exactly seven days beginning on
        /// FirstDayOfWeek, which go to a WeekView when one exists. Picks that are not whole weeks
        /// go to a DayView, or stay here when there is none.
        /// </summary>
        private static void ChangeViewAndUpdateIntervals(MonthView view, IEnumerable<DateTime> days) {
            SchedulerControl schedulerControl = view.Scheduler;
            int viewIndex;
            if(DaysHelper.IsWholeWeekDays(days, schedulerControl.FirstDayOfWeek)) {
                if(days.Count() == 7) {
                    if(days.First().DayOfWeek == schedulerControl.FirstDayOfWeek) {
                        viewIndex = schedulerControl.Views.FindIndex(v => v is WeekView);
                        if(viewIndex != -1) {
                            schedulerControl.ActiveViewIndex = viewIndex;
                            UpdateIntervals((WeekView)schedulerControl.ActiveView, days);
                            return;
                        }
                    }
                }
                UpdateIntervals(view, days);
                return;
            }
            viewIndex = schedulerControl.Views.FindIndex(v => v is DayView);
            if(viewIndex != -1) {
                schedulerControl.ActiveViewIndex = viewIndex;
                UpdateIntervals((DayView)schedulerControl.ActiveView, days);
                return;
            }
            UpdateIntervals(view, days);
        }
        /// <summary>
        /// Works like the day-view shift: it starts from the scheduler's Start and uses the actual
        /// delta left after coercion.
        /// </summary>
        private static void ShiftIntervals(TimelineView view, TimeSpan shift) {
            SchedulerControl schedulerControl = view.Scheduler;
            TimeIntervalCollection visibleIntervals = schedulerControl.InnerVisibleIntervals;
            DateTime start = schedulerControl.Start;
            DateTime newStart = UpdateDateTime(start, shift);
            if(view.HasLimitInterval) newStart = new TimelineLimitIntervalCalculator(view).CoerceStart(newStart);
            TimeSpan delta = newStart - start;
            if(delta != TimeSpan.Zero) UpdateIntervals(view, CreateShiftedDays(visibleIntervals, delta));
        }
        /// <summary>
        /// Continuous picks of up to 14 days stay on the timeline. For example, 14 consecutive days
        /// stay and 15 do not. Longer or broken picks go to a MonthView when they form whole weeks,
        /// otherwise to a DayView, and stay here only when no suitable view exists. No WeekView
        /// branch exists here.
        /// </summary>
        private static void ChangeViewAndUpdateIntervals(TimelineView view, IEnumerable<DateTime> days) {
            int count = days.Count();
            if(count < 15 && DaysHelper.IsContinuousDays(days)) {
                UpdateIntervals(view, days);
                return;
            }
            SchedulerControl schedulerControl = view.Scheduler;
            int viewIndex;
            if(DaysHelper.IsWholeWeekDays(days, schedulerControl.FirstDayOfWeek)) {
                viewIndex = schedulerControl.Views.FindIndex(v => v is MonthView);
                if(viewIndex != -1) {
                    schedulerControl.ActiveViewIndex = viewIndex;
                    UpdateIntervals((MonthView)schedulerControl.ActiveView, days);
                    return;
                }
            }
            viewIndex = schedulerControl.Views.FindIndex(v => v is DayView);
            if(viewIndex != -1) {
                schedulerControl.ActiveViewIndex = viewIndex;
                UpdateIntervals((DayView)schedulerControl.ActiveView, days);
                return;
            }
            UpdateIntervals(view, days);
        }
        /// <summary>
        /// The timeline shows from the first picked day. The other days matter only for the limit
        /// check.
        /// </summary>
        private static void UpdateIntervals(TimelineView view, IEnumerable<DateTime> days) {
            bool hasLimitInterval = view.HasLimitInterval;
            if(hasLimitInterval && !LimitIntervalHelper.CheckValidDaysByStartDay(view.Scheduler.LimitInterval, days)) return;
            DateTime visibleStart = days.First();
            bool isDefault;
            // Asks the base scale for a range at visibleStart. When the out flag is false, the
            // range is replaced by the scale controller's next range from that start.
            DateTimeRange timeRange = view.GetBaseTimeScale().GetTimeRange(visibleStart, out isDefault);
            if(!isDefault) { timeRange = view.ScaleController.GetNextTimeRange(visibleStart); }
            if(hasLimitInterval) timeRange = LimitIntervalHelper.CoerceTimelineSelectedInterval(view.ScaleController, view.Scheduler.LimitInterval, timeRange);
            VisibleIntervalsHelper.Update(view, visibleStart, timeRange);
        }
        /// <summary>
        /// A zero shift falls through unchanged. A positive shift is applied only when the result
        /// stays at or below DateTime.MaxValue. Otherwise the date comes back as it was, not
        /// clamped. For example, one day before MaxValue plus a two-day shift returns the input.
        /// </summary>
        private static DateTime UpdateDateTime(DateTime dateTime, TimeSpan shift) {
            if((shift > TimeSpan.Zero && DateTime.MaxValue - dateTime >= shift) ||
                (shift < TimeSpan.Zero && DateTime.MinValue - dateTime <= shift))
                dateTime += shift;
            return dateTime;
        }
        /// <summary>
        /// Shift is applied to the result of Clone(), not to oldVisibleIntervals itself. The
        /// shifted intervals are then turned into a day sequence for the view's UpdateIntervals.
        /// </summary>
        private static IEnumerable<DateTime> CreateShiftedDays(TimeIntervalCollection oldVisibleIntervals, TimeSpan offset) {
            TimeIntervalCollection res = oldVisibleIntervals.Clone();
            res.Shift(offset);
            return res.ToDateTimeCollection();
        }
        /// <summary>
        /// Keeps the user's selection where possible while making it fit the new range from start
        /// to end.
        /// </summary>
        private static DateTimeRange CreateValidSelectedInterval(DateTimeRange oldSelection, TimeSpan scaleDuration, DateTime start, DateTime end) {
            // With no selection, the first scale step of the range is selected. For example, a
            // 30-minute scale starting Monday at 00:00 gives 00:00 to 00:30.
            if(oldSelection.IsEmpty) return new DateTimeRange(start, start + scaleDuration);
            // The selection counts as inside when its start and end dates both fall within the new
            // range.
            if(oldSelection.Start.Date >= start && oldSelection.End.Date <= end) {
                if(oldSelection.Duration != TimeSpan.Zero) return oldSelection;
                // A zero-length selection inside the range moves to the first day at the same time
                // of day, and its length becomes one scale step.
                DateTime d = start + oldSelection.Start.TimeOfDay;
                return new DateTimeRange(d, d + scaleDuration);
            }
            // A selection outside the range moves to the first day at its old time of day and
            // keeps its length. For example, 10:00 to 11:00 on an unseen day becomes Monday 10:00
            // to 11:00 when the range starts on Monday. A zero length becomes one scale step.
            DateTime startIntervals = start + oldSelection.Start.TimeOfDay;
            TimeSpan duration = oldSelection.Duration;
            if(duration == TimeSpan.Zero) duration = scaleDuration;
            return new DateTimeRange(startIntervals, startIntervals + duration);
        }
        #endregion
    }
}

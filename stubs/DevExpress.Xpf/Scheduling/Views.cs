// Stand-in for the outside WPF scheduler's views (DevExpress.Xpf.Scheduling): the view base that keeps the scheduler's visible
// intervals, the day-based views, the month and timeline views and their time scales; compiled into the fragment 010's assembly.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using DevExpress.Mvvm;
using DevExpress.Mvvm.Native;
using DevExpress.Xpf.Scheduling.Input;
using DevExpress.Xpf.Scheduling.Internal;
using DevExpress.XtraScheduler;


namespace DevExpress.Xpf.Scheduling {
    public abstract partial class ViewBase : FrameworkElement {
        ILimitIntervalCalculator limitIntervalCalculator;
        public SchedulerControl Scheduler { get; internal set; }
        internal bool HasLimitInterval { get { return Scheduler != null && Scheduler.IsCustomLimitInterval; } }
        internal ILimitIntervalCalculator LimitIntervalCalculator {
            get { return limitIntervalCalculator ?? (limitIntervalCalculator = LimitIntervalHelper.CreateLimitIntervalCalculator(Scheduler)); }
        }
        /// <summary>The smallest step of the view: a day unless a view says otherwise.</summary>
        internal virtual ITimeScale GetBaseTimeScale() { return TimeScaleDay.Instance; }
        public virtual void NavigateForward() { }
        public virtual void NavigateBackward() { }
        internal virtual void NavigateNextInterval() { }
        internal virtual void NavigatePrevInterval() { }
        public virtual void ZoomIn() { }
        public virtual void ZoomOut() { }
        internal virtual AppointmentDragController CreateDragController() { return new AppointmentDragController(); }
        internal virtual AppointmentResizeController CreateResizeController(ResizedSide resizedSide) { return new AppointmentResizeController(resizedSide); }
        internal bool CheckHasScrollViewer(Point point) {
            if(Scheduler == null) return false;
            return DevExpress.Mvvm.UI.LayoutTreeHelper.GetVisualChildren(Scheduler).OfType<Visual.SchedulerScrollViewer>()
                .Any(x => x.IsVisible && x.ScrollableHeight + x.ScrollableWidth > 0 && new Rect(x.TranslatePoint(new Point(), Scheduler), x.RenderSize).Contains(point));
        }

        protected internal virtual void OnStartChanged(DateTime start) {
            limitIntervalCalculator = null;
            OnStartChangedCore(start);
            UpdateVisibleIntervals();
        }
        protected virtual void OnStartChangedCore(DateTime start) { }
        internal void InitVisibleIntervalsInternal() { InitVisibleIntervals(); }
        protected virtual void InitVisibleIntervals() { UpdateVisibleIntervals(); }
        internal virtual TimeIntervalCollection CalculateVisibleIntervals(DateTime start) {
            TimeIntervalCollection result = CreateInnerVisibleIntervals();
            result.Add(new TimeInterval(start.Date, TimeSpan.FromDays(1)));
            return result;
        }
        protected internal virtual TimeIntervalCollection CalculateVisibleInterval(IList<DateTime> days) {
            TimeIntervalCollection result = CreateInnerVisibleIntervals();
            foreach(DateTime day in days) result.Add(new TimeInterval(day.Date, TimeSpan.FromDays(1)));
            return result;
        }
        protected TimeIntervalCollection CreateInnerVisibleIntervals() { return new TimeIntervalCollection(); }
        internal void UpdateVisibleIntervals() {
            if(Scheduler == null) return;
            Scheduler.InnerVisibleIntervals = CalculateVisibleIntervals(Scheduler.Start);
        }
        internal UpdateActions LastUpdateActions { get; private set; }
        internal void Update(UpdateActions actions) {
            LastUpdateActions |= actions;
            if(actions.HasFlag(UpdateActions.UpdateIntervals)) UpdateVisibleIntervals();
        }
        internal void QueueOrRunApplyChanges(SchedulerChangeActions actions) {
            if(Scheduler != null) Scheduler.ApplyChangesCore(actions);
        }
    }

    public abstract class DayViewBase : ViewBase {
        public bool ShowWorkTimeOnly { get; set; }
        public TimeSpanRange WorkTime { get; set; } = new TimeSpanRange(TimeSpan.FromHours(8), TimeSpan.FromHours(17));
        internal TimeSpanRange ActualWorkTime { get { return ShowWorkTimeOnly ? WorkTime : new TimeSpanRange(TimeSpan.Zero, TimeSpan.FromDays(1)); } }
    }

    public class WeekView : DayViewBase {
        internal override TimeIntervalCollection CalculateVisibleIntervals(DateTime start) {
            DateTime first = DaysHelper.CreateWeekStart(start, Scheduler.FirstDayOfWeek);
            return CalculateVisibleInterval(Enumerable.Range(0, 7).Select(x => first.AddDays(x)).ToList());
        }
        public override void NavigateForward() { Scheduler.Start = Scheduler.Start.AddDays(7); }
        public override void NavigateBackward() { Scheduler.Start = Scheduler.Start.AddDays(-7); }
    }

    public class WorkWeekView : WeekView {
        internal override TimeIntervalCollection CalculateVisibleIntervals(DateTime start) {
            DateTime first = DaysHelper.CreateWeekStart(start, Scheduler.FirstDayOfWeek);
            return CalculateVisibleInterval(Enumerable.Range(0, 7).Select(x => first.AddDays(x)).Where(x => DaysHelper.IsWorkDay(x.DayOfWeek, Scheduler.WorkDays)).ToList());
        }
    }

    public class MonthView : ViewBase {
        public int WeekCount { get; set; } = 5;
        internal override TimeIntervalCollection CalculateVisibleIntervals(DateTime start) {
            DateTime first = DaysHelper.CreateWeekStart(start, Scheduler.FirstDayOfWeek);
            TimeIntervalCollection result = CreateInnerVisibleIntervals();
            for(int week = 0; week < WeekCount; week++) result.Add(new TimeInterval(first.AddDays(7 * week), TimeSpan.FromDays(7)));
            return result;
        }
        public override void NavigateForward() { Scheduler.Start = Scheduler.Start.AddDays(7 * WeekCount); }
        public override void NavigateBackward() { Scheduler.Start = Scheduler.Start.AddDays(-7 * WeekCount); }
    }

    public class TimelineView : ViewBase {
        public TimelineView() { ScaleController = new TimeScaleController(new TimeScaleHour()); }
        public TimeScaleController ScaleController { get; private set; }
        public int IntervalCount { get; set; } = 24;
        internal override ITimeScale GetBaseTimeScale() { return ScaleController.MainScaleInfo.Scale; }
        internal override TimeIntervalCollection CalculateVisibleIntervals(DateTime start) {
            ITimeScale scale = ScaleController.MainScaleInfo.Scale;
            TimeIntervalCollection result = CreateInnerVisibleIntervals();
            DateTime current = scale.Floor(start);
            for(int i = 0; i < IntervalCount; i++) {
                DateTime next = scale.GetNextDate(current);
                result.Add(new TimeInterval(current, next));
                current = next;
            }
            return result;
        }
    }
}

namespace DevExpress.Xpf.Scheduling.Internal {
    public interface ILimitIntervalCalculator {
        DateTime CoerceStart(DateTime start);
        DateTimeRange CreateShiftedSelectedInterval(DateTime start);
    }

    /// <summary>A time scale: rounds dates to its slots and walks from slot to slot.</summary>
    public interface ITimeScale {
        DateTime Floor(DateTime date);
        DateTime Ceil(DateTime date);
        DateTime GetNextDate(DateTime date);
        TimeSpan GetDuration();
        DateTimeRange GetTimeRange(DateTime date, out bool slotFound);
        DateTimeRange GetPrevTimeRange(DateTime date);
    }

    public abstract class TimeScaleFixedInterval : ITimeScale {
        readonly TimeSpan duration;
        protected TimeScaleFixedInterval(TimeSpan duration) { this.duration = duration; }
        public TimeSpan GetDuration() { return duration; }
        public DateTime Floor(DateTime date) { return new DateTime(date.Ticks - date.Ticks % duration.Ticks, date.Kind); }
        public DateTime Ceil(DateTime date) {
            DateTime floor = Floor(date);
            return floor == date ? date : floor + duration;
        }
        public DateTime GetNextDate(DateTime date) { return Floor(date) + duration; }
        public DateTimeRange GetTimeRange(DateTime date, out bool slotFound) {
            slotFound = true;
            DateTime start = Floor(date);
            return new DateTimeRange(start, start + duration);
        }
        public DateTimeRange GetPrevTimeRange(DateTime date) {
            DateTime start = Floor(date);
            if(start == date) start -= duration;
            return new DateTimeRange(start, start + duration);
        }
    }
    public class TimeScaleDay : TimeScaleFixedInterval {
        public static readonly TimeScaleDay Instance = new TimeScaleDay();
        public TimeScaleDay() : base(TimeSpan.FromDays(1)) { }
    }
    public class TimeScaleHour : TimeScaleFixedInterval {
        public TimeScaleHour() : base(TimeSpan.FromHours(1)) { }
    }

    public class TimeScaleInfo {
        public TimeScaleInfo(ITimeScale scale) { Scale = scale; }
        public ITimeScale Scale { get; private set; }
    }

    public class TimeScaleController {
        public TimeScaleController(ITimeScale mainScale) {
            MainScaleInfo = new TimeScaleInfo(mainScale);
            Start = mainScale.Floor(DateTime.Today);
            End = mainScale.GetNextDate(Start);
        }
        public DateTime Start { get; private set; }
        public DateTime End { get; private set; }
        /// <summary>Moves the current slot by the given number of slots, forward or back.</summary>
        public void Move(int slots) {
            for(int i = 0; i < Math.Abs(slots); i++) {
                DateTimeRange range = slots > 0 ? GetNextTimeRange(End) : GetPrevTimeRange(Start);
                Start = range.Start;
                End = range.End;
            }
        }
        public TimeScaleInfo MainScaleInfo { get; set; }
        public DateTimeRange GetNextTimeRange(DateTime date) {
            bool found;
            DateTimeRange range = MainScaleInfo.Scale.GetTimeRange(date, out found);
            return found && range.Start >= date ? range : MainScaleInfo.Scale.GetTimeRange(MainScaleInfo.Scale.GetNextDate(date), out found);
        }
        public DateTimeRange GetPrevTimeRange(DateTime date) { return MainScaleInfo.Scale.GetPrevTimeRange(date); }
    }

    [Flags] public enum UpdateActions { None = 0, UpdateIntervals = 1, UpdateAppointments = 2, UpdateLayout = 4 }
    [Flags] public enum SchedulerChangeActions { None = 0, VisibleIntervalsChanged = 1, SelectedIntervalChanged = 2, AppointmentsChanged = 4 }

    public static class DateTimeHelper {
        public static readonly TimeSpan DaySpan = TimeSpan.FromDays(1);
        public static readonly TimeSpan WeekSpan = TimeSpan.FromDays(7);
        public static DayOfWeek FirstDayOfWeek { get { return System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek; } }
        public static WeekDays ToWeekDays(DayOfWeek day) { return (WeekDays)(1 << (int)day); }
        public static DayOfWeek[] ToDayOfWeeks(WeekDays days) {
            return Enum.GetValues(typeof(DayOfWeek)).Cast<DayOfWeek>().Where(x => days.HasFlag(ToWeekDays(x))).ToArray();
        }
        /// <summary>The dates from start's day up to the day before end (end's day too when end is not midnight).</summary>
        public static List<DateTime> CreateRoundedDateList(DateTime start, DateTime end) {
            List<DateTime> result = new List<DateTime>();
            for(DateTime day = start.Date; day < end; day = day.AddDays(1)) result.Add(day);
            if(result.Count == 0) result.Add(start.Date);
            return result;
        }
    }

    public static class DateTimeRangeHelper {
        public static DateTimeRange ToDateTimeRange(TimeInterval interval) { return new DateTimeRange(interval.Start, interval.End); }
    }

    /// <summary>Ranges that "go to today" builds: the scheduler's selection moved to a day, and a month's first day.</summary>
    public static class GoToDateHelper {
        public static DateTimeRange CreateDayViewBasedTodayRange(DateTimeRange selection, TimeSpan duration, DateTime date) {
            TimeSpan timeOfDay = selection.IsEmpty ? TimeSpan.Zero : selection.Start.TimeOfDay;
            DateTime start = date.Date + timeOfDay;
            return new DateTimeRange(start, start + duration);
        }
        public static DateTimeRange CreateMonthTodayRange(DateTime date) {
            return new DateTimeRange(date.Date, date.Date.AddDays(1));
        }
    }

    /// <summary>Sets a view's visible intervals and the scheduler's selection from a list of days.</summary>
    public static class VisibleIntervalsHelper {
        public static void Update(ViewBase view, IList<DateTime> days, DateTimeRange selectedInterval) {
            SchedulerControl scheduler = view.Scheduler;
            if(scheduler == null || days == null || days.Count == 0) return;
            scheduler.StartChangedLocker.DoLockedAction(() => scheduler.Start = days[0]);
            scheduler.InnerVisibleIntervals = view.CalculateVisibleInterval(days);
            scheduler.SelectedInterval = selectedInterval;
        }
        public static void Update(ViewBase view, IEnumerable<DateTime> days, DateTimeRange selectedInterval) {
            Update(view, days == null ? null : days.ToList(), selectedInterval);
        }
        public static void Update(ViewBase view, DateTime start, DateTimeRange selectedInterval) {
            SchedulerControl scheduler = view.Scheduler;
            if(scheduler == null) return;
            scheduler.StartChangedLocker.DoLockedAction(() => scheduler.Start = start);
            scheduler.InnerVisibleIntervals = view.CalculateVisibleIntervals(start);
            scheduler.SelectedInterval = selectedInterval;
        }
        public static void Update(MonthView view, DateTime start, DateTimeRange selectedInterval, int weekCount) {
            view.WeekCount = weekCount;
            Update(view, start, selectedInterval);
        }
        public static DayIntervalCollection CreateDaysIntervals(IEnumerable<DateTime> days) {
            DayIntervalCollection result = new DayIntervalCollection();
            foreach(DateTime day in days) result.Add(new TimeInterval(day.Date, TimeSpan.FromDays(1)));
            return result;
        }
        public static DayIntervalCollection CreateWeekIntervals(DateTime start, DayOfWeek firstDayOfWeek) {
            DateTime first = DaysHelper.CreateWeekStart(start, firstDayOfWeek);
            return CreateDaysIntervals(Enumerable.Range(0, 7).Select(x => first.AddDays(x)));
        }
        public static DayIntervalCollection CreateWorkWeekIntervals(DateTime start, DayOfWeek firstDayOfWeek, WeekDays workDays) {
            DateTime first = DaysHelper.CreateWeekStart(start, firstDayOfWeek);
            return CreateDaysIntervals(Enumerable.Range(0, 7).Select(x => first.AddDays(x)).Where(x => DaysHelper.IsWorkDay(x.DayOfWeek, workDays)));
        }
        /// <summary>The weeks, from the week of start, that hold dayCount days.</summary>
        public static WeekIntervalCollection CreateMonthIntervals(DateTime start, int dayCount, DayOfWeek firstDayOfWeek) {
            DateTime first = DaysHelper.CreateWeekStart(start, firstDayOfWeek);
            int weekCount = Math.Max(1, ((start.Date - first).Days + dayCount + 6) / 7);
            WeekIntervalCollection result = new WeekIntervalCollection();
            for(int week = 0; week < weekCount; week++) result.Add(new TimeInterval(first.AddDays(7 * week), TimeSpan.FromDays(7)));
            return result;
        }
    }
}

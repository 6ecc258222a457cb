/*
 * DayView shows a set of separate dates held in the Days dependency property and keeps Days,
 * DayCount and the scheduler's Start in step. Button navigation and keyboard navigation each
 * compute a new list of dates. Button navigation passes that list through VisibleIntervalsHelper,
 * while keyboard navigation assigns it to Days. Assigning Days, or editing the collection in
 * place, re-subscribes to its change events and then sets Start to the earliest date and DayCount
 * to the number of entries. Two Locker instances stop these mutual updates from re-running one
 * another, and the Start write runs under Scheduler.StartChangedLocker.
 */
namespace DevExpress.Xpf.Scheduling {
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Windows;
    using DevExpress.Xpf.Core;
    using System.Collections.ObjectModel;
    using System.Collections.Specialized;
    using System.Windows.Controls;
    using System.Windows.Input;
    using System.Xaml;
    using DevExpress.Data.Internal;
    using DevExpress.Mvvm.Native;
    using DevExpress.Mvvm.UI.Native;
    using DevExpress.Utils;
    using DevExpress.Utils.Design;
    using DevExpress.Xpf.Core.Serialization;
    using DevExpress.Xpf.Scheduling.Internal;
    using DevExpress.Xpf.Scheduling.Themes;
    using DevExpress.Xpf.Scheduling.Visual;
    using DevExpress.Xpf.Utils;
    using DevExpress.XtraScheduler;
    using DevExpress.Mvvm;
    public class DayView : DayViewBase {
        static DayView() {
            // DayCount defaults to 1 and Days to null, and each property routes its change
            // callback to an instance method.
            DependencyPropertyRegistrator<DayView>.New()
                .OverrideDefaultStyleKey()
                .Register(x => x.DayCount, out DayCountProperty, 1, (x, oldValue, newValue) => x.OnDayCountChanged(oldValue, newValue))
                .Register(x => x.Days, out DaysProperty, (IEnumerable<DateTime>)null, (x, oldValue, newValue) => x.OnDaysChanged(oldValue, newValue))
            ;
        }
        public static readonly DependencyProperty DayCountProperty;
        public static readonly DependencyProperty DaysProperty;

        /// <summary>
        /// Held while this class writes Days itself, so OnDaysCollectionChangedCore and the day
        /// rebuild in OnDayCountChanged skip those writes.
        /// </summary>
        private Locker daysChangedLocker = new Locker();
        /// <summary>
        /// Taken around DayCount change handling and around DayCount writes that come from syncing
        /// with Days.
        /// </summary>
        private Locker dayCountChangedLocker = new Locker();

        public int DayCount {
            get { return (int)GetValue(DayCountProperty); }
            set { SetValue(DayCountProperty, value); }
        }
        public IEnumerable<DateTime> Days {
            get { return (IEnumerable<DateTime>)GetValue(DaysProperty); }
            set { SetValue(DaysProperty, value); }
        }

        public DayView() {
            // With no Scheduler attached yet, the change callback only subscribes to the new
            // collection; the sync part returns early.
            Days = new ObservableCollection<DateTime>();
        }

        public override void NavigateForward() {
            var newDays = DaysHelper.CreateNextDays(Days);
            ButtonNavigation(newDays);
        }
        public override void NavigateBackward() {
            var newDays = DaysHelper.CreatePrevDays(Days);
            ButtonNavigation(newDays);
        }

        internal override void NavigateNextInterval() {
            IEnumerable<DateTime> dates;
            // With ShowWorkTimeOnly the shift lands on a day in Scheduler.WorkDays, otherwise on
            // the neighbouring calendar day; KeyboardNavigation ignores a null result.
            if(ShowWorkTimeOnly)
                dates = DaysHelper.TryShiftToNextWorkDay(GetActualDays(Scheduler.Start), Scheduler.WorkDays);
            else
                dates = DaysHelper.TryShiftToNextDay(GetActualDays(Scheduler.Start));
            KeyboardNavigation(dates);
        }
        internal override void NavigatePrevInterval() {
            IEnumerable<DateTime> dates;
            if(ShowWorkTimeOnly)
                dates = DaysHelper.TryShiftToPrevWorkDay(GetActualDays(Scheduler.Start), Scheduler.WorkDays);
            else
                dates = DaysHelper.TryShiftToPrevDay(GetActualDays(Scheduler.Start));
            KeyboardNavigation(dates);
        }
        /// <summary>
        /// With no limit interval the days are applied directly. Days that fit the limit go through
        /// DayLimitIntervalCalculator, and any other days are coerced first; a null coercion result
        /// leaves the view unchanged.
        /// </summary>
        private void ButtonNavigation(IList<DateTime> newDays) {
            DateTime selectedDate;
            if(!HasLimitInterval) {
                // The passed shift is the new selection minus the first visible start, e.g. a view
                // starting Mon 00:00 moving to Thu with work start 08:00 gives Thu 08:00 and a
                // shift of 3 days 8 hours.
                selectedDate = newDays[0];
                if(ShowWorkTimeOnly)
                    selectedDate += ActualWorkTime.Start;
                VisibleIntervalsHelper.Update(this, newDays, Scheduler.CreateShiftedSelectedInterval(selectedDate - Scheduler.VisibleIntervals[0].Start));
                UpdateVisibleIntervals();
                return;
            }
            if(LimitIntervalHelper.CheckValidDays(Scheduler.LimitInterval, newDays)) {
                selectedDate = newDays[0];
                if(ShowWorkTimeOnly)
                    selectedDate += ActualWorkTime.Start;
                var limitIntervalCalculator = new DayLimitIntervalCalculator(this);
                VisibleIntervalsHelper.Update(this, newDays, limitIntervalCalculator.CreateShiftedSelectedInterval(selectedDate));
                UpdateVisibleIntervals();
            } else {
                // Coercion is given both the current Days and the proposed days.
                var days = LimitIntervalHelper.CoerceDaysOnShift(Scheduler.LimitInterval, Days, newDays);
                if(days != null) {
                    selectedDate = days.First();
                    if(ShowWorkTimeOnly)
                        selectedDate += ActualWorkTime.Start;
                    var limitIntervalCalculator = new DayLimitIntervalCalculator(this);
                    VisibleIntervalsHelper.Update(this, days, limitIntervalCalculator.CreateShiftedSelectedInterval(selectedDate));
                    UpdateVisibleIntervals();
                }
            }
        }

        protected internal override void OnStartChanged(DateTime start) {
            base.OnStartChanged(start);
            // Writing under daysChangedLocker keeps the Days callback from rewriting Start and
            // DayCount back from the new days.
            daysChangedLocker.DoLockedAction(() => Days = CreateDays(start));
        }
        private IEnumerable<DateTime> CreateDays(DateTime start) {
            if(HasLimitInterval)
                return ((DayLimitIntervalCalculator)LimitIntervalCalculator).Days;
            return DaysHelper.CreateShiftedDays(Days, start.Date);
        }
        internal override TimeIntervalCollection CalculateVisibleIntervals(DateTime start) {
            return VisibleIntervalsHelper.CreateDaysIntervals(GetActualDays(start));
        }
        /// <summary>
        /// Under a custom limit interval, days outside the limit are dropped and the view stays
        /// where it is.
        /// </summary>
        private void KeyboardNavigation(IEnumerable<DateTime> newDays) {
            if(newDays == null)
                return;
            if(Scheduler.IsCustomLimitInterval) {
                if(CheckValidLimitedDays(newDays)) {
                    Days = newDays;
                }
            } else if(newDays != null) {
                Days = newDays;
            }
        }
        private bool CheckValidLimitedDays(IEnumerable<DateTime> days) {
            var limitInterval = Scheduler.LimitInterval;
            // The last day must lie before the limit end minus one tick, e.g. a limit ending Jan
            // 10 00:00 accepts a last day of Jan 9 but not Jan 10.
            return days.First() >= limitInterval.Start && days.Last() < limitInterval.End.AddTicks(-1);
        }

        /// <summary>
        /// Each date becomes a one-day interval starting at that exact DateTime, in list order.
        /// </summary>
        protected internal override TimeIntervalCollection CalculateVisibleInterval(IList<DateTime> days) {
            var result = CreateInnerVisibleIntervals();
            foreach(var date in days)
                result.Add(new TimeInterval(date, TimeSpan.FromDays(1)));
            return result;
        }
        protected override void InitVisibleIntervals() {
            // DayCount consecutive days from Scheduler.Start are set under the lock, so the Days
            // callback does not resync Start and DayCount before the base builds intervals.
            daysChangedLocker.DoLockedAction(() => Days = DaysHelper.CreateContinuousDays(Scheduler.Start, DayCount));
            base.InitVisibleIntervals();
        }
        protected override void OnStartChangedCore(DateTime start) {
            daysChangedLocker.DoLockedAction(() => Days = CreateDays(start));
        }
        private IEnumerable<DateTime> GetActualDays(DateTime start) {
            // A null or empty Days falls back to start's date alone. Otherwise times are dropped,
            // duplicates removed and the dates sorted, e.g. {Mar 5 14:00, Mar 3, Mar 5} gives {Mar
            // 3, Mar 5}.
            if(Days == null || Days.Count() == 0)
                return start.Date.Yield();
            return Days.Select(x => x.Date).Distinct().OrderBy(x => x);
        }
        private void OnDayCountChanged(int oldValue, int newValue) {
            // Before a scheduler is attached, the new value is only stored.
            if(Scheduler == null)
                return;
            dayCountChangedLocker.DoLockedAction(() => {
                // Skipped when DayCount was written by the Days sync, which holds
                // daysChangedLocker.
                daysChangedLocker.DoLockedActionIfNotLocked(() => {
                    var days = DaysHelper.CreateContinuousDays(Scheduler.Start, DayCount);
                    Days = days;
                    var dayCount = days.Count;
                    // If the helper yields a different count, DayCount is written back. Re-entry
                    // then finds daysChangedLocker held, so the days are not rebuilt again.
                    if(newValue != dayCount)
                        DayCount = dayCount;
                });
                // Intervals are refreshed even when the day rebuild was skipped.
                Update(UpdateActions.UpdateIntervals);
                QueueOrRunApplyChanges(SchedulerChangeActions.VisibleIntervalsChanged);
            });
        }
        private void OnDaysChanged(object oldValue, object newValue) {
            // Only collections that raise change events are tracked, and the old collection is
            // detached so it no longer drives the view.
            var oldCollection = oldValue as INotifyCollectionChanged;
            var newCollection = newValue as INotifyCollectionChanged;
            if(oldCollection != null)
                oldCollection.CollectionChanged -= OnDaysCollectionChanged;
            if(newCollection != null)
                newCollection.CollectionChanged += OnDaysCollectionChanged;
            // Replacing the whole collection triggers the same sync as an in-place edit.
            OnDaysCollectionChangedCore();
        }
        private void OnDaysCollectionChanged(object sender, NotifyCollectionChangedEventArgs e) {
            OnDaysCollectionChangedCore();
        }
        private void OnDaysCollectionChangedCore() {
            if(Scheduler == null)
                return;
            // With a limit interval the days are coerced into it; otherwise a null or empty set
            // becomes a one-day collection of Scheduler.Start. The Days writes here reach this
            // method again but are skipped because the lock is held.
            daysChangedLocker.DoLockedActionIfNotLocked(() => {
                if(HasLimitInterval)
                    Days = LimitIntervalHelper.CoerceDays(Scheduler.LimitInterval, Scheduler.Start, Days);
                else if(Days == null || Days.Count() < 1)
                    Days = new ObservableCollection<DateTime>(Scheduler.Start.Yield());
                // Start becomes the earliest entry. DayCount becomes the raw entry count, so
                // duplicate dates are counted.
                Scheduler.StartChangedLocker.DoLockedAction(() => Scheduler.Start = Days.Min());
                dayCountChangedLocker.DoLockedAction(() => DayCount = Days.Count());
                Update(UpdateActions.UpdateIntervals);
                QueueOrRunApplyChanges(SchedulerChangeActions.VisibleIntervalsChanged);
            });
        }
    }
}

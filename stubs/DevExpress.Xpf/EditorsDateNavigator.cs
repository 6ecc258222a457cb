// Stand-in for the outside WPF date navigator (DevExpress.Xpf.Editors.DateNavigator): the navigator control with its selected dates,
// holidays and work days, the options-provider contract and the multiple-selection navigation strategy.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.Xpf.Editors.DateNavigator {
    public enum DateNavigatorCalendarView { Month, Year, Years, YearsRange }

    public interface IOptionsProviderService {
        DateTime Today { get; }
        DayOfWeek FirstDayOfWeek { get; }
        bool HighlightSpecialDates { set; }
        IList<DateTime> ExactWorkdays { get; }
        IList<DateTime> Holidays { get; }
        bool ScrollSelection { get; }
        IList<DayOfWeek> Workdays { get; }
        void Start();
        void Stop();
        event EventHandler OptionsChanged;
    }

    public class DateNavigatorContent {
        public DateNavigatorContent(DateTime startDate, DateTime endDate) { StartDate = startDate; EndDate = endDate; }
        public DateTime StartDate { get; private set; }
        public DateTime EndDate { get; private set; }
    }

    public class DateNavigator : Control {
        public DateNavigator() {
            SelectedDates = new ObservableCollection<DateTime>();
            Holidays = new ObservableCollection<DateTime>();
            ExactWorkdays = new ObservableCollection<DateTime>();
            DisplayDate = DateTime.Today;
        }
        /// <summary>
        /// In this stub these are plain CLR properties, so styles and bindings cannot set them and
        /// changing them raises no change notice, unlike the library's DateNavigator, where they
        /// are dependency properties.
        /// </summary>
        public DateNavigatorCalendarView CalendarView { get; set; }
        public object StyleSettings { get; set; }
        public IList<DateTime> SelectedDates { get; private set; }
        public IList<DateTime> Holidays { get; private set; }
        public IList<DateTime> ExactWorkdays { get; private set; }
        public DateTime DisplayDate { get; set; }
        /// <summary>The month shown: from its first day to its last.</summary>
        public DateNavigatorContent ActiveContent {
            get {
                DateTime first = new DateTime(DisplayDate.Year, DisplayDate.Month, 1);
                return new DateNavigatorContent(first, first.AddMonths(1).AddDays(-1));
            }
        }
    }

    /// <summary>Collects the dates picked by the user and posts them to the navigator's selection at once.</summary>
    public class DateNavigatorSelectionManager {
        readonly DateNavigator navigator;
        readonly List<DateTime> pending = new List<DateTime>();
        public DateNavigatorSelectionManager(DateNavigator navigator) { this.navigator = navigator; }
        public void Add(DateTime date) { if(!pending.Contains(date.Date)) pending.Add(date.Date); }
        public void Post() {
            navigator.SelectedDates.Clear();
            foreach(DateTime date in pending.OrderBy(x => x)) navigator.SelectedDates.Add(date);
            pending.Clear();
        }
    }

    public abstract class MultipleSelectionNavigationStrategy {
        protected MultipleSelectionNavigationStrategy(DateNavigator navigator) {
            Navigator = navigator;
            SelectionManager = new DateNavigatorSelectionManager(navigator);
        }
        public DateNavigator Navigator { get; private set; }
        protected DateNavigatorSelectionManager SelectionManager { get; private set; }
        protected DateNavigatorContent ActiveContent { get { return Navigator.ActiveContent; } }
        public void ProcessMouseUp(DateTime? date) { ProcessMouseUpCore(date); }
        protected virtual void ProcessMouseUpCore(DateTime? date) {
            if(date.HasValue) SelectionManager.Add(date.Value);
            SelectionManager.Post();
        }
        /// <summary>Shows the month of the date; when the date is already shown, only if asked to.</summary>
        public virtual bool ScrollTo(DateTime dateTime, bool scrollIfValueInactive) {
            DateNavigatorContent content = ActiveContent;
            bool shown = dateTime.Date >= content.StartDate && dateTime.Date <= content.EndDate;
            if(shown && !scrollIfValueInactive) return false;
            Navigator.DisplayDate = dateTime.Date;
            return true;
        }
    }
}

/*
 * Feeds a DateNavigator the calendar options of the scheduler found on its style settings: today
 * in the scheduler's client time, the first day of the week, work days, holidays and exact
 * workdays, with defaults when no scheduler is attached. Start fills the work-day list, subscribes
 * to the scheduler's first-day, work-day and active-view events, and raises OptionsChanged. Stop
 * unsubscribes. Each of those events raises OptionsChanged again, after refreshing the work days
 * where they may have changed.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;

using DevExpress.Utils;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Native;

using DevExpress.Xpf.Editors.DateNavigator;

namespace DevExpress.Xpf.Scheduling.Internal {
	public class SchedulerOptionsProviderService : IOptionsProviderService {
		SchedulerDateNavigatorStyleSettings styleSettings;
		/// <summary>
		/// Replaced by a new collection on every refresh instead of being edited, so a list read
		/// earlier from Workdays goes stale; consumers should read it again after OptionsChanged.
		/// </summary>
		ObservableCollection<DayOfWeek> workDays;
		EventHandler optionsChanged;
		public SchedulerOptionsProviderService(SchedulerDateNavigatorStyleSettings styleSettings) {
			Guard.ArgumentNotNull(styleSettings, "styleSettings");
			this.styleSettings = styleSettings;
			this.workDays = new ObservableCollection<DayOfWeek>();
		}
		/// <summary>
		/// Read from the style settings on every access, so it can be null at any call.
		/// </summary>
		SchedulerControl Scheduler { get { return styleSettings.Scheduler; } }
		DateTime IOptionsProviderService.Today {
			get {
				if (Scheduler == null)
					return DateTime.Today;
				return Scheduler.GetClientTime().Date;
			}
		}
		DayOfWeek IOptionsProviderService.FirstDayOfWeek { get { return GetFirstDayOfWeek(); } }
		bool IOptionsProviderService.HighlightSpecialDates { set { styleSettings.BoldAppointmentDates = value; } }
		IList<DateTime> IOptionsProviderService.ExactWorkdays { get { return GetExactWorkdaysCollection(); } }
		IList<DateTime> IOptionsProviderService.Holidays { get { return GetHolidaysCollection(); } }
		bool IOptionsProviderService.ScrollSelection { get { return false; } }
		IList<DayOfWeek> IOptionsProviderService.Workdays { get { return workDays; } }
		/// <summary>
		/// Work days are filled before the event is raised, so handlers already see the current
		/// values.
		/// </summary>
		void IOptionsProviderService.Start() {
			UpdateWorkDaysCollection();
			SubscribeSchedulerEvents();
			RaiseOnOptionChanged();
		}
		void IOptionsProviderService.Stop() {
			UnsubscribeSchedulerEvents();
		}
		event EventHandler IOptionsProviderService.OptionsChanged {
			add { optionsChanged += value; }
			remove { optionsChanged -= value; }
		}
		protected void RaiseOnOptionChanged() {
			if (optionsChanged != null)
				optionsChanged(this, EventArgs.Empty);
		}
		protected virtual IList<DateTime> GetHolidaysCollection() {
			return styleSettings.DateNavigator.Holidays;
		}
		protected virtual IList<DateTime> GetExactWorkdaysCollection() {
			return styleSettings.DateNavigator.ExactWorkdays;
		}
		protected virtual DayOfWeek GetFirstDayOfWeek() {
			if (Scheduler == null)
				return DateTimeHelper.FirstDayOfWeek;
			return Scheduler.FirstDayOfWeek;
		}
		protected virtual void SubscribeSchedulerEvents() {
			if (Scheduler == null)
				return;
			Scheduler.FirstDayOfWeekChanged += OnFirstDayOfWeekChanged;
			Scheduler.WorkDaysChanged += OnWorkDaysChanged;
			Scheduler.ActiveViewChanged += OnActiveViewChanged;
		}
		protected virtual void UnsubscribeSchedulerEvents() {
			if (Scheduler == null)
				return;
			Scheduler.FirstDayOfWeekChanged -= OnFirstDayOfWeekChanged;
			Scheduler.WorkDaysChanged -= OnWorkDaysChanged;
			Scheduler.ActiveViewChanged -= OnActiveViewChanged;
		}
		/// <summary>
		/// Without a scheduler, the list comes from the WeekDays.WorkDays preset.
		/// </summary>
		protected virtual void UpdateWorkDaysCollection() {
			if (Scheduler == null)
				this.workDays = new ObservableCollection<DayOfWeek>(DateTimeHelper.ToDayOfWeeks(WeekDays.WorkDays));
			else {
				WeekDays localWeekDays = Scheduler.WorkDays;
				DayOfWeek[] weekDays = DateTimeHelper.ToDayOfWeeks(localWeekDays);
				this.workDays = new ObservableCollection<DayOfWeek>(weekDays);
			}
		}
		void OnFirstDayOfWeekChanged(object sender, EventArgs e) {
			RaiseOnOptionChanged();
		}
		void OnWorkDaysChanged(object sender, EventArgs e) {
			UpdateWorkDaysCollection();
			RaiseOnOptionChanged();
		}
		/// <summary>
		/// Switching views also refreshes the work days before notifying.
		/// </summary>
		void OnActiveViewChanged(object sender, EventArgs e) {
			UpdateWorkDaysCollection();
			RaiseOnOptionChanged();
		}
	}
}

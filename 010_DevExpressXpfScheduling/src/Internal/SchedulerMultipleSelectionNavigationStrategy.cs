/*
 * Adjusts the date navigator's multiple-selection behavior for the scheduler. In the month
 * calendar view, a mouse-up only posts the pending selection through SelectionManager and skips
 * the base handling. Once content is shown, ScrollTo proceeds only if the scheduler style
 * settings, when present, accept the target against the displayed start and end dates.
 */
using System;

using DevExpress.Xpf.Editors.DateNavigator;

namespace DevExpress.Xpf.Scheduling.Internal {
	public class SchedulerMultipleSelectionNavigationStrategy : MultipleSelectionNavigationStrategy {
		public SchedulerMultipleSelectionNavigationStrategy(DateNavigator navigator)
			: base(navigator) { }
		protected override void ProcessMouseUpCore(DateTime? date) {
			if (Navigator.CalendarView != DateNavigatorCalendarView.Month) {
				base.ProcessMouseUpCore(date);
				return;
			}
			SelectionManager.Post();
		}
		public override bool ScrollTo(DateTime dateTime, bool scrollIfValueInactive) {
			if (ActiveContent == null)
				return base.ScrollTo(dateTime, scrollIfValueInactive);
			SchedulerDateNavigatorStyleSettings settings = Navigator.StyleSettings as SchedulerDateNavigatorStyleSettings;
			return (settings == null || settings.ValidateScroll(dateTime, ActiveContent.StartDate, ActiveContent.EndDate)) && base.ScrollTo(dateTime, scrollIfValueInactive);
		}
	}
}

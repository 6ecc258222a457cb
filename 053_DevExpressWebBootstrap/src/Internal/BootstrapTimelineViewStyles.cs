/*
 * Supplies the default style objects for the timeline view, building a new style on each call. The
 * constructor receives the view's BootstrapTimelineViewCssClasses, and Owner leads to the
 * scheduler's BootstrapSchedulerCssClasses. Only the time marker line takes the view class alone.
 * Headers, corners, appointments, group separators and the more button combine the scheduler class
 * with the view class, in that order. The appointment horizontal separator and inner borders
 * return shared empty styles from BootstrapSchedulerStyles instead of CSS.
 */
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapTimelineViewStyles : TimelineViewStyles {
		public BootstrapTimelineViewStyles(BootstrapScheduler scheduler, BootstrapTimelineViewCssClasses cssClasses)
			: base(scheduler) {
			// Every view-level class below is read from this object.
			CssClasses = cssClasses;
		}
		protected BootstrapScheduler Scheduler {
			// The cast to BootstrapScheduler throws if Owner is another type, so every
			// combined-class getter fails with it.
			get { return (BootstrapScheduler)Owner; }	
		}
		protected BootstrapTimelineViewCssClasses CssClasses { get; private set; }
		/// <summary>
		/// Taken from the scheduler on each call, so the latest scheduler classes are used.
		/// </summary>
		protected BootstrapSchedulerCssClasses CssClassesScheduler { get { return Scheduler.CssClasses; } }
		protected internal override AppearanceStyle GetDefaultTimeMarkerLineStyle() {
			// The time marker line uses only the timeline view's class.
			return new AppearanceStyle() { CssClass = CssClasses.GetTimeMarkerLineCssClassForRender() };
		}
		protected internal override AppearanceStyle GetDefaultControlStyle() {
			// Keeps the base control style without adding a Bootstrap class.
			return base.GetDefaultControlStyle();
		}
		protected internal override HeaderStyle GetDefaultDateHeaderStyle() {
			// The scheduler date-header class is passed first and the timeline class second.
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(), CssClasses.GetDateHeaderCssClassForRender()) };
		}
		protected internal override HeaderStyle GetTimeLineDefaultDateHeaderStyle() {
			// The timeline date header reuses the plain date-header class pair.
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(), CssClasses.GetDateHeaderCssClassForRender()) };
		}
		protected internal override HeaderStyle GetAlternateTimeLineDefaultDateHeaderStyle() {
			// The timeline alternate date header reuses the alternate class pair.
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAlternateDateHeaderCssClassForRender(), CssClasses.GetAlternateDateHeaderCssClassForRender()) };
		}
		protected internal override HeaderStyle GetDefaultAlternateDateHeaderStyle() {
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAlternateDateHeaderCssClassForRender(), CssClasses.GetAlternateDateHeaderCssClassForRender()) };
		}
		protected internal override HorizontalResourceHeaderStyle GetDefaultHorizontalResourceHeaderStyle() {
			// Horizontal resource headers combine the scheduler class with the view class.
			return new HorizontalResourceHeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetHorizontalResourceHeaderCssClassForRender(), CssClasses.GetHorizontalResourceHeaderCssClassForRender()) };
		}
		protected internal override HeaderStyle GetDefaultVerticalResourceHeaderStyle() {
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetVerticalResourceHeaderCssClassForRender(), CssClasses.GetVerticalResourceHeaderCssClassForRender()) };
		}
		protected internal override HeaderStyle GetDefaultDayHeaderStyle() {
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDayHeaderCssClassForRender(), CssClasses.GetDayHeaderCssClassForRender()) };
		}
		protected internal override RightTopCornerStyle GetDefaultRightTopCornerStyle() {
			return new RightTopCornerStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetRightTopCornerCssClassForRender(), CssClasses.GetRightTopCornerCssClassForRender()) };
		}
		protected internal override LeftTopCornerStyle GetDefaultLeftTopCornerStyle() {
			return new LeftTopCornerStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetLeftTopCornerCssClassForRender(), CssClasses.GetLeftTopCornerCssClassForRender()) };
		}
		protected internal override AppointmentStyle GetDefaultAppointmentStyle() {
			return new AppointmentStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAppointmentCssClassForRender(), CssClasses.GetAppointmentCssClassForRender()) };
		}
		protected internal override GroupSeparatorStyle GetDefaultGroupSeparatorVerticalStyle() {
			return new GroupSeparatorStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetGroupSeparatorVerticalCssClassForRender(), CssClasses.GetGroupSeparatorVerticalCssClassForRender()) };
		}
		protected internal override GroupSeparatorStyle GetDefaultGroupSeparatorHorizontalStyle() {
			return new GroupSeparatorStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetGroupSeparatorHorizontalCssClassForRender(), CssClasses.GetGroupSeparatorHorizontalCssClassForRender()) };
		}
		protected internal override AppointmentHorizontalSeparatorStyle GetDefaultAppointmentHorizontalSeparatorStyle() {
			// Returns the shared empty separator style instead of building one from CSS classes.
			return BootstrapSchedulerStyles.EmptySeparatorStyle;
		}
		protected internal override AppointmentInnerBordersStyle GetDefaultAppointmentInnerBordersStyle() {
			// Returns the shared empty inner-borders style instead of building one from CSS
			// classes.
			return BootstrapSchedulerStyles.InnerBordersEmptyStyle;
		}
		protected internal override MoreButtonStyle GetDefaultMoreButtonStyle() {
			// The more button combines the scheduler class with the timeline class.
			return new MoreButtonStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetMoreButtonCssClassForRender(), CssClasses.GetMoreButtonCssClassForRender()) };
		}
	}
}

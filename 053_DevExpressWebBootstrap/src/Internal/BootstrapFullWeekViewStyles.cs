/*
 * Supplies the default style objects for the full-week view, building a new one on every call and
 * giving it Bootstrap CSS class names. The constructor hands in the view's
 * BootstrapFullWeekViewCssClasses, and Owner leads to the scheduler's
 * BootstrapSchedulerCssClasses. Elements specific to this view take only the view class: top and
 * bottom more buttons, time marker and its line, time ruler items, all-day area and time cells.
 * Shared elements such as headers, corners, appointments, group separators and the generic more
 * button combine the scheduler class with the view class. The appointment horizontal separator and
 * inner borders come from shared empty styles in BootstrapSchedulerStyles.
 */
using DevExpress.Web;
using DevExpress.Web.ASPxScheduler;
using DevExpress.XtraScheduler;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapFullWeekViewStyles : FullWeekViewStyles {
		public BootstrapFullWeekViewStyles(BootstrapScheduler scheduler, BootstrapFullWeekViewCssClasses cssClasses)
			: base(scheduler) {
			// Every getter reads this object, so it must not be null.
			CssClasses = cssClasses;
			}
		protected BootstrapScheduler Scheduler {
			// Casts Owner and throws InvalidCastException unless it is a BootstrapScheduler;
			// CssClassesScheduler depends on this cast.
			get { return (BootstrapScheduler)Owner; }	
		}
		protected BootstrapFullWeekViewCssClasses CssClasses { get; private set; }
		/// <summary>
		/// Fetched on each call, so scheduler class changes show up in any style built afterwards.
		/// </summary>
		protected BootstrapSchedulerCssClasses CssClassesScheduler { get { return Scheduler.CssClasses; } }
		protected internal override ButtonControlStyle GetTopMoreButtonStyle() {
			// The top and bottom more buttons each get their own view-level class, with no
			// scheduler class mixed in.
			return new ButtonControlStyle() { CssClass = CssClasses.GetTopMoreButtonCssClassForRender() };
		}
		protected internal override ButtonControlStyle GetBottomMoreButtonStyle() {
			return new ButtonControlStyle() { CssClass = CssClasses.GetBottomMoreButtonCssClassForRender() };
		}
		protected internal override AppearanceStyle GetDefaultTimeMarkerStyle() {
			return new AppearanceStyle() { CssClass = CssClasses.GetTimeMarkerCssClassForRender() };
		}
		protected internal override TimeRulerItemStyle GetDefaultTimeRulerHoursItemStyle() {
			return new TimeRulerItemStyle() { CssClass = CssClasses.GetTimeRulerHoursItemCssClassForRender() };
		}
		protected internal override TimeRulerItemStyle GetDefaultTimeRulerMinuteItemStyle() {
			return new TimeRulerItemStyle() { CssClass = CssClasses.GetTimeRulerMinuteItemCssClassForRender() };
		}
		protected internal override AllDayAreaStyle GetDefaultAllDayAreaStyle() {
			// Only the view's all-day area class is used.
			return new AllDayAreaStyle() { CssClass = CssClasses.GetAllDayAreaCssClassForRender() };
		}
		protected internal override AllDayAreaStyle GetDefaultAllDayAreaLeftStyle() {
			// The left part of the all-day area reuses the same class as the all-day area itself.
			return new AllDayAreaStyle() { CssClass = CssClasses.GetAllDayAreaCssClassForRender() };
		}
		protected internal override CellBodyStyle GetDefaultTimeCellBodyStyle() {
			return new CellBodyStyle() { CssClass = CssClasses.GetTimeCellBodyCssClassForRender() };
		}
		protected internal override AppearanceStyle GetDefaultTimeMarkerLineStyle() {
			return new AppearanceStyle() { CssClass = CssClasses.GetTimeMarkerLineCssClassForRender() };
		}
		protected internal override AppearanceStyle GetDefaultControlStyle() {
			// Leaves the base control style as is; no Bootstrap class is added here.
			return base.GetDefaultControlStyle();
		}
		protected internal override HeaderStyle GetDefaultDateHeaderStyle() {
			// The scheduler-level class is passed first and the view-level class second; both date
			// header getters for the full-week view use these same two classes.
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(), CssClasses.GetDateHeaderCssClassForRender()) };
		}
		protected internal override HeaderStyle GetTimeLineDefaultDateHeaderStyle() {
			// Timeline date headers reuse the plain date-header classes rather than separate ones.
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(), CssClasses.GetDateHeaderCssClassForRender()) };
		}
		protected internal override HeaderStyle GetAlternateTimeLineDefaultDateHeaderStyle() {
			// The alternate date header uses the scheduler's alternate class followed by the
			// view's alternate class.
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAlternateDateHeaderCssClassForRender(), CssClasses.GetAlternateDateHeaderCssClassForRender()) };
		}
		protected internal override HeaderStyle GetDefaultAlternateDateHeaderStyle() {
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAlternateDateHeaderCssClassForRender(), CssClasses.GetAlternateDateHeaderCssClassForRender()) };
		}
		protected internal override HorizontalResourceHeaderStyle GetDefaultHorizontalResourceHeaderStyle() {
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
			// Combines the scheduler's more-button class with the view's class, unlike the
			// view-only top and bottom more buttons above.
			return new MoreButtonStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetMoreButtonCssClassForRender(), CssClasses.GetMoreButtonCssClassForRender()) };
		}
	}
}

/*
 * Supplies the default style objects for the month view, creating a new style on each call. The
 * constructor gives it the view's BootstrapMonthViewCssClasses, and Owner leads to the scheduler's
 * classes. Date cell headers, today cell headers and date cell bodies take only the view class.
 * Headers, corners, appointments, group separators and the more button combine the scheduler class
 * with the view class. The time marker line and appointment inner borders get shared empty styles
 * from BootstrapSchedulerStyles. The appointment horizontal separator has no override here, so it
 * is left to MonthViewStyles.
 */
using DevExpress.Web;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapMonthViewStyles : MonthViewStyles {
		public BootstrapMonthViewStyles(BootstrapScheduler scheduler, BootstrapMonthViewCssClasses cssClasses)
			: base(scheduler) {
			// Kept for the life of the styles object; each getter reads it.
			CssClasses = cssClasses;
		}
		protected BootstrapScheduler Scheduler {
			// Throws InvalidCastException if Owner is not a BootstrapScheduler, which breaks every
			// combined-class getter below.
			get { return (BootstrapScheduler)Owner; }
		}
		protected BootstrapMonthViewCssClasses CssClasses { get; private set; }
		/// <summary>
		/// Re-read on every call rather than captured once.
		/// </summary>
		protected BootstrapSchedulerCssClasses CssClassesScheduler { get { return Scheduler.CssClasses; } }
		public override HeaderStyle GetDefaultDateCellHeaderStyle() {
			// Public override; only the month view's own class is applied to date cell headers.
			return new HeaderStyle() { CssClass = CssClasses.GetDateCellHeaderCssClassForRender() };
		}
		public override HeaderStyle GetDefaultTodayCellHeaderStyle() {
			// Today's cell header has a class of its own, separate from the other date cell
			// headers.
			return new HeaderStyle() { CssClass = CssClasses.GetTodayCellHeaderCssClassForRender() };
		}
		public override CellBodyStyle GetDefaultDateCellBodyStyle() {
			// Date cell bodies get only the view-level class.
			return new CellBodyStyle() { CssClass = CssClasses.GetDateCellBodyCssClassForRender() };
		}
		protected internal override AppearanceStyle GetDefaultTimeMarkerLineStyle() {
			// The month view returns the shared empty style for the time marker line instead of a
			// CSS class.
			return BootstrapSchedulerStyles.EmptyStyle;
		}
		protected internal override AppearanceStyle GetDefaultControlStyle() {
			// Leaves the base control style unchanged.
			return base.GetDefaultControlStyle();
		}
		protected internal override HeaderStyle GetDefaultDateHeaderStyle() {
			// The scheduler class comes first and the month-view class second in the combined
			// string.
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(), CssClasses.GetDateHeaderCssClassForRender()) };
		}
		protected internal override HeaderStyle GetTimeLineDefaultDateHeaderStyle() {
			// The timeline date header reuses the plain date-header pair.
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(), CssClasses.GetDateHeaderCssClassForRender()) };
		}
		protected internal override HeaderStyle GetAlternateTimeLineDefaultDateHeaderStyle() {
			// The timeline alternate date header reuses the alternate date-header pair.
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
		protected internal override AppointmentInnerBordersStyle GetDefaultAppointmentInnerBordersStyle() {
			// Returns the shared empty inner-borders style instead of building one from CSS
			// classes.
			return BootstrapSchedulerStyles.InnerBordersEmptyStyle;
		}
		protected internal override MoreButtonStyle GetDefaultMoreButtonStyle() {
			// Combines the scheduler and view more-button classes, written with the fully
			// qualified RenderUtils name.
			return new MoreButtonStyle() { CssClass = DevExpress.Web.Internal.RenderUtils.CombineCssClasses(CssClassesScheduler.GetMoreButtonCssClassForRender(), CssClasses.GetMoreButtonCssClassForRender()) };
		}

	}
}

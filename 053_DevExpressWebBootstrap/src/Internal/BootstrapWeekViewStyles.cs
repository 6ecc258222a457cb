/*
 * Supplies the default styles for a Bootstrap scheduler week view; BootstrapWeekView.CreateStyles
 * creates it from the owning scheduler and the view's CssClasses. Date cell header, today cell
 * header and date cell body styles take only the view's own class. Headers, corners, appointments,
 * group separators and the more button pass the scheduler-wide class and then the view class to
 * RenderUtils.CombineCssClasses. The time marker line and appointment inner borders get shared
 * styles from BootstrapSchedulerStyles, and the control style is left to the base class. The
 * remaining hooks each build a new style object per call, reading class names at that moment.
 */
using System.Web.UI;

using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Rendering;
using DevExpress.XtraScheduler;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapWeekViewStyles : WeekViewStyles {
		public BootstrapWeekViewStyles(BootstrapScheduler scheduler, BootstrapWeekViewCssClasses cssClasses)
			: base(scheduler) {
			// Stored once; the private setter means the class collection cannot be swapped after
			// construction.
			this.CssClasses = cssClasses;
		}
		/// <summary>
		/// A direct cast of Owner; it throws InvalidCastException if the owner is not a
		/// BootstrapScheduler, which would stop every combined hook.
		/// </summary>
		protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)Owner; } }
		protected BootstrapWeekViewCssClasses CssClasses { get; private set; }
		/// <summary>
		/// Not cached: each call reads the scheduler's current CssClasses.
		/// </summary>
		protected BootstrapSchedulerCssClasses CssClassesScheduler { get { return Scheduler.CssClasses; } }

		/// <summary>
		/// These three public hooks use only week view classes, so no scheduler-wide class is added
		/// to date or today cells.
		/// </summary>
		public override HeaderStyle GetDefaultDateCellHeaderStyle() {
			return new HeaderStyle() { CssClass = CssClasses.GetDateCellHeaderCssClassForRender() };
		}
		public override HeaderStyle GetDefaultTodayCellHeaderStyle() {
			return new HeaderStyle() { CssClass = CssClasses.GetTodayCellHeaderCssClassForRender() };
		}
		public override CellBodyStyle GetDefaultDateCellBodyStyle() {
			return new CellBodyStyle() { CssClass = CssClasses.GetDateCellBodyCssClassForRender() };
		}
		/// <summary>
		/// Returns a shared empty style, whereas the timeline view gives its time marker line a
		/// class.
		/// </summary>
		protected internal override AppearanceStyle GetDefaultTimeMarkerLineStyle() {
			return BootstrapSchedulerStyles.EmptyStyle;
		}
		protected internal override AppearanceStyle GetDefaultControlStyle() {
			return base.GetDefaultControlStyle();
		}
		/// <summary>
		/// The scheduler-wide class goes first and the view class second; the timeline variant
		/// below builds the same pair.
		/// </summary>
		protected internal override HeaderStyle GetDefaultDateHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(),
					CssClasses.GetDateHeaderCssClassForRender()),
			};
		}
		protected internal override HeaderStyle GetTimeLineDefaultDateHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(),
					CssClasses.GetDateHeaderCssClassForRender()),
			};
		}
		/// <summary>
		/// Builds the same alternate header pair as GetDefaultAlternateDateHeaderStyle.
		/// </summary>
		protected internal override HeaderStyle GetAlternateTimeLineDefaultDateHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAlternateDateHeaderCssClassForRender(),
					CssClasses.GetAlternateDateHeaderCssClassForRender()),
			};
		}
		protected internal override HeaderStyle GetDefaultAlternateDateHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAlternateDateHeaderCssClassForRender(),
					CssClasses.GetAlternateDateHeaderCssClassForRender()),
			};
		}
		/// <summary>
		/// Resource headers, day headers, corners, appointments, separators and the more button all
		/// follow the same scheduler-then-view order.
		/// </summary>
		protected internal override HorizontalResourceHeaderStyle GetDefaultHorizontalResourceHeaderStyle() {
			return new HorizontalResourceHeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetHorizontalResourceHeaderCssClassForRender(),
					CssClasses.GetHorizontalResourceHeaderCssClassForRender()),
			};
		}
		protected internal override HeaderStyle GetDefaultVerticalResourceHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetVerticalResourceHeaderCssClassForRender(),
					CssClasses.GetVerticalResourceHeaderCssClassForRender()),
			};
		}
		protected internal override HeaderStyle GetDefaultDayHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDayHeaderCssClassForRender(),
					CssClasses.GetDayHeaderCssClassForRender()),
			};
		}
		protected internal override RightTopCornerStyle GetDefaultRightTopCornerStyle() {
			return new RightTopCornerStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetRightTopCornerCssClassForRender(),
					CssClasses.GetRightTopCornerCssClassForRender()),
			};
		}

		protected internal override LeftTopCornerStyle GetDefaultLeftTopCornerStyle() {
			return new LeftTopCornerStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetLeftTopCornerCssClassForRender(),
					CssClasses.GetLeftTopCornerCssClassForRender()),
			};
		}

		protected internal override AppointmentStyle GetDefaultAppointmentStyle() {
			return new AppointmentStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAppointmentCssClassForRender(),
					CssClasses.GetAppointmentCssClassForRender()),
			};
		}

		protected internal override GroupSeparatorStyle GetDefaultGroupSeparatorVerticalStyle() {
			return new GroupSeparatorStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetGroupSeparatorVerticalCssClassForRender(),
					CssClasses.GetGroupSeparatorVerticalCssClassForRender()),
			};
		}

		protected internal override GroupSeparatorStyle GetDefaultGroupSeparatorHorizontalStyle() {
			return new GroupSeparatorStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetGroupSeparatorHorizontalCssClassForRender(),
					CssClasses.GetGroupSeparatorHorizontalCssClassForRender()),
			};
		}

		/// <summary>
		/// Returns the shared instance from BootstrapSchedulerStyles rather than building a new one
		/// per call.
		/// </summary>
		protected internal override AppointmentInnerBordersStyle GetDefaultAppointmentInnerBordersStyle() {
			return BootstrapSchedulerStyles.InnerBordersEmptyStyle;
		}

		protected internal override MoreButtonStyle GetDefaultMoreButtonStyle() {
			return new MoreButtonStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetMoreButtonCssClassForRender(),
					CssClasses.GetMoreButtonCssClassForRender()),
			};
		}
	}
}

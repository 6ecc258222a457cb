/*
 * Supplies the default styles for a Bootstrap scheduler timeline view by overriding the
 * default-style hooks of TimelineViewStyles. Some hooks build a fresh style whose CssClass comes
 * only from the view's BootstrapTimelineViewCssClasses. Hooks for headers, corners, appointments,
 * group separators and the more button instead pass two classes to RenderUtils.CombineCssClasses:
 * first the class from the owning BootstrapScheduler, then the view's class. The selection bar and
 * appointment inner borders get shared static styles rather than new ones. Class names are read
 * from the class collections at each call, so the returned style reflects their state when the
 * hook runs.
 */
using System.Web.UI;

using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Rendering;
using DevExpress.XtraScheduler;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapTimelineViewStyles : TimelineViewStyles {
		/// <summary>
		/// One instance shared by every BootstrapTimelineViewStyles object;
		/// GetDefaultSelectionBarStyle returns it as is rather than building a new style per call.
		/// </summary>
		static readonly SelectionBarStyle EmptySelectionBarStyle = new SelectionBarStyle();
		/// <summary>
		/// Keeps the view's class collection for the view-specific half of each CssClass; it is set
		/// only here because the setter is private, while the scheduler goes to the base
		/// constructor.
		/// </summary>
		public BootstrapTimelineViewStyles(BootstrapScheduler scheduler, BootstrapTimelineViewCssClasses cssClasses)
			: base(scheduler) {
			this.CssClasses = cssClasses;
		}
		/// <summary>
		/// A direct cast of Owner, which throws InvalidCastException if the owner is not a
		/// BootstrapScheduler; every combined hook goes through it.
		/// </summary>
		protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)Owner; } }
		protected BootstrapTimelineViewCssClasses CssClasses { get; private set; }
		/// <summary>
		/// Read through Scheduler on every call rather than cached, so the scheduler-wide classes
		/// used are whatever the scheduler holds when a hook runs.
		/// </summary>
		protected BootstrapSchedulerCssClasses CssClassesScheduler { get { return Scheduler.CssClasses; } }
		 
		protected internal override SelectionBarStyle GetDefaultSelectionBarStyle() {
			return EmptySelectionBarStyle;
		}
		/// <summary>
		/// This hook and the four below use only the view's own class, with no scheduler-wide part,
		/// and build a new style object on each call.
		/// </summary>
		protected internal override CellBodyStyle GetDefaultTimelineCellBodyStyle() {
			return new CellBodyStyle() { CssClass = CssClasses.GetTimelineCellBodyCssClassForRender() };
		}
		protected internal override HeaderStyle GetDefaultTimelineDateHeaderStyle() {
			return new HeaderStyle() { CssClass = CssClasses.GetTimelineDateHeaderCssClassForRender() };
		}
		protected internal override BottomLeftCornerStyle GetDefaultBottomLeftCornerStyle() {
			return new BottomLeftCornerStyle() { CssClass = CssClasses.GetBottomLeftCornerCssClassForRender() };
		}
		protected internal override HeaderStyle GetDefaultAlternateTimelineDateHeader() {
			return new HeaderStyle() { CssClass = CssClasses.GetAlternateTimelineDateHeaderCssClassForRender() };
		}
		protected internal override AppearanceStyle GetDefaultTimeMarkerLineStyle() {
			return new AppearanceStyle() { CssClass = CssClasses.GetTimeMarkerLineCssClassForRender() };
		}
		/// <summary>
		/// Defers to the base default unchanged.
		/// </summary>
		protected internal override AppearanceStyle GetDefaultControlStyle() {
			return base.GetDefaultControlStyle();
		}
		/// <summary>
		/// The scheduler-wide class goes first and the view class second. For example, if the
		/// scheduler's date header class is X and the view's is Y, CombineCssClasses receives X and
		/// then Y.
		/// </summary>
		protected internal override HeaderStyle GetDefaultDateHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(),
					CssClasses.GetDateHeaderCssClassForRender()),
			};
		}
		/// <summary>
		/// Builds the same pair of classes as GetDefaultDateHeaderStyle, so timeline and regular
		/// date headers get identical default classes.
		/// </summary>
		protected internal override HeaderStyle GetTimeLineDefaultDateHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(),
					CssClasses.GetDateHeaderCssClassForRender()),
			};
		}
		/// <summary>
		/// Uses the alternate date header pair, matching GetDefaultAlternateDateHeaderStyle below.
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
		/// This and the following combined hooks keep the same scheduler-then-view order for
		/// resource headers, day headers, corners, appointments, group separators and the more
		/// button.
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
		/// Returns a shared style from BootstrapSchedulerStyles instead of a new object, so every
		/// caller gets the same instance.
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

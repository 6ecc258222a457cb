/*
 * Supplies the Bootstrap scheduler's element styles by overriding the ASPxSchedulerStyles getters.
 * Most getters build a new style object whose CssClass combines a class from the scheduler-wide
 * CssClasses with the matching class from the active view's CssClasses. A few return shared empty
 * styles instead, and some use only the scheduler-wide class. Because the view part is read
 * through ActiveView on every call, the result follows whichever view is active when the getter
 * runs.
 */
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	using HeaderStyle = DevExpress.Web.ASPxScheduler.HeaderStyle;

	public class BootstrapSchedulerStyles : ASPxSchedulerStyles {
		/// <summary>
		/// Static and readonly, so one instance of each empty style is shared by every
		/// BootstrapSchedulerStyles object and returned by every call that uses it; no new empty
		/// object is allocated per call.
		/// </summary>
		protected internal static readonly AppearanceStyle EmptyStyle = new AppearanceStyle();
		protected internal static readonly ToolTipSquareCornerStyle ToolTipEmptyStyle = new ToolTipSquareCornerStyle();
		protected internal static readonly AppointmentInnerBordersStyle InnerBordersEmptyStyle = new AppointmentInnerBordersStyle();
		protected internal static readonly AppointmentHorizontalSeparatorStyle EmptySeparatorStyle = new AppointmentHorizontalSeparatorStyle();

		public BootstrapSchedulerStyles(BootstrapScheduler scheduler)
			: base(scheduler) {
		}
		/// <summary>
		/// Direct cast, so it throws InvalidCastException if Owner is not a BootstrapScheduler; the
		/// constructor accepts only that type.
		/// </summary>
		protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)Owner; } }
		protected BootstrapSchedulerCssClasses CssClasses { get { return Scheduler.CssClasses; } }
		/// <summary>
		/// Re-read on each access; the active view must implement IBootstrapSchedulerView, or the
		/// cast throws. Every combined-style getter below depends on this.
		/// </summary>
		protected BootstrapSchedulerCssClassesBase CssClassesView {
			get { return ((IBootstrapSchedulerView)Scheduler.ActiveView).CssClasses; }
		}

		/// <summary>
		/// Navigation button, toolbar, error information and visible-interval styles carry only the
		/// scheduler-wide class; the active view is not consulted for them.
		/// </summary>
		protected internal override ButtonControlStyle GetNavigationButtonStyle() {
			return new ButtonControlStyle() {
				CssClass = CssClasses.GetNavigationButtonCssClassForRender()
			};
		}
		protected internal override AppearanceStyle GetToolbarStyle() {
			return new AppearanceStyle() {
				CssClass = CssClasses.GetToolbarCssClassForRender()
			};
		}
		/// <summary>
		/// Returns the shared empty style, so this getter applies no CSS class to the toolbar
		/// container.
		/// </summary>
		protected internal override AppearanceStyle GetToolbarContainerStyle() {
			return EmptyStyle;
		}
		protected internal override ToolTipSquareCornerStyle GetToolTipSquaredCornersStyle() {
			return ToolTipEmptyStyle;
		}
		protected internal override AppearanceStyle GetErrorInformationStyle() {
			return new AppearanceStyle() {
				CssClass = CssClasses.GetErrorInformationCssClassForRender()
			};
		}
		protected internal override AppearanceStyle GetViewVisibleIntervalStyle() {
			return new AppearanceStyle() {
				CssClass = CssClasses.GetViewVisibleIntervalCssClassForRender()
			};
		}
		protected internal override AppearanceStyle GetInplaceEditorStyle() {
			return EmptyStyle;
		}
		protected internal override AppearanceStyle GetControlAreaFormControlStyle() {
			return EmptyStyle;
		}
		protected internal override AppearanceStyle GetDefaultTimeMarkerLineStyle() {
			return EmptyStyle;
		}
		protected internal override AppearanceStyle GetDefaultControlStyle() {
			return base.GetDefaultControlStyle();
		}
		/// <summary>
		/// The scheduler-wide class goes first and the view class second in the combination; the
		/// timeline variant below builds exactly the same value, so both date header kinds get the
		/// same classes.
		/// </summary>
		protected internal override HeaderStyle GetDefaultDateHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetDateHeaderCssClassForRender(), CssClassesView.GetDateHeaderCssClassForRender())
			};
		}
		protected internal override HeaderStyle GetTimeLineDefaultDateHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetDateHeaderCssClassForRender(), CssClassesView.GetDateHeaderCssClassForRender())
			};
		}
		/// <summary>
		/// Alternate date headers use the Alternate... CSS class pair, and this timeline getter and
		/// the default one below build the same value.
		/// </summary>
		protected internal override HeaderStyle GetAlternateTimeLineDefaultDateHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetAlternateDateHeaderCssClassForRender(), CssClassesView.GetAlternateDateHeaderCssClassForRender())
			};
		}
		protected internal override HeaderStyle GetDefaultAlternateDateHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetAlternateDateHeaderCssClassForRender(), CssClassesView.GetAlternateDateHeaderCssClassForRender())
			};
		}
		protected internal override HorizontalResourceHeaderStyle GetDefaultHorizontalResourceHeaderStyle() {
			return new HorizontalResourceHeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetHorizontalResourceHeaderCssClassForRender(), CssClassesView.GetHorizontalResourceHeaderCssClassForRender())
			};
		}
		protected internal override HeaderStyle GetDefaultVerticalResourceHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetVerticalResourceHeaderCssClassForRender(), CssClassesView.GetVerticalResourceHeaderCssClassForRender())
			};
		}
		protected internal override HeaderStyle GetDefaultDayHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetDayHeaderCssClassForRender(), CssClassesView.GetDayHeaderCssClassForRender())
			};
		}
		protected internal override RightTopCornerStyle GetDefaultRightTopCornerStyle() {
			return new RightTopCornerStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetRightTopCornerCssClassForRender(), CssClassesView.GetRightTopCornerCssClassForRender())
			};
		}
		protected internal override LeftTopCornerStyle GetDefaultLeftTopCornerStyle() {
			return new LeftTopCornerStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetLeftTopCornerCssClassForRender(), CssClassesView.GetLeftTopCornerCssClassForRender())
			};
		}
		protected internal override AppointmentStyle GetDefaultAppointmentStyle() {
			return new AppointmentStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetAppointmentCssClassForRender(), CssClassesView.GetAppointmentCssClassForRender())
			};
		}
		protected internal override GroupSeparatorStyle GetDefaultGroupSeparatorVerticalStyle() {
			return new GroupSeparatorStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetGroupSeparatorVerticalCssClassForRender(), CssClassesView.GetGroupSeparatorVerticalCssClassForRender())
			};
		}
		protected internal override GroupSeparatorStyle GetDefaultGroupSeparatorHorizontalStyle() {
			return new GroupSeparatorStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetGroupSeparatorHorizontalCssClassForRender(), CssClassesView.GetGroupSeparatorHorizontalCssClassForRender())
			};
		}
		/// <summary>
		/// Unlike the appointment style above, inner borders receive the shared empty style rather
		/// than combined classes.
		/// </summary>
		protected internal override AppointmentInnerBordersStyle GetDefaultAppointmentInnerBordersStyle() {
			return InnerBordersEmptyStyle;
		}
		/// <summary>
		/// A new MoreButtonStyle is built per call, so changing the returned object does not affect
		/// later calls.
		/// </summary>
		protected internal override MoreButtonStyle GetDefaultMoreButtonStyle() {
			return new MoreButtonStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClasses.GetMoreButtonCssClassForRender(), CssClassesView.GetMoreButtonCssClassForRender())
			};
		}
	}
}

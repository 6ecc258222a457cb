/*
 * Adapts the scheduler's work-week view to Bootstrap by deriving from WorkWeekView and overriding
 * the base's factory hooks, so that the base builds Bootstrap-specific rendering helpers, styles
 * and appointment options. The view lazily owns a CSS class collection, and CreateStyles passes
 * that same instance to BootstrapWorkWeekViewStyles. Each default style request then turns into a
 * CSS class taken from that collection, often joined with the scheduler-wide classes. The factory
 * helper reuses the day-view appointment block builder and renderer. The caption properties are
 * aliases that write through to the base's display-name members.
 */
namespace DevExpress.Web.Bootstrap
{
	using System;
	using System.ComponentModel;
	using System.Drawing.Drawing2D;
	using System.Web.UI;
	using System.Web.UI.HtmlControls;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Utils;
	using DevExpress.Utils.Drawing;
	using DevExpress.Utils.Design;
	using DevExpress.Utils.Serializing;
	using DevExpress.XtraScheduler;
	using DevExpress.XtraScheduler.Internal;
	using DevExpress.Web.ASPxScheduler;
	using DevExpress.Web.ASPxScheduler.Internal;
	using DevExpress.Web.ASPxScheduler.Rendering;
	using DevExpress.Web.Internal;
	using DevExpress.Web.ASPxScheduler.Localization;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.ASPxScheduler.Printing;

	public class BootstrapWorkWeekView : WorkWeekView, IBootstrapSchedulerView {
		/// <summary>
		/// Requiring a BootstrapScheduler matches the casts in Control and in the styles' Scheduler
		/// property, which throw InvalidCastException for any other owner type.
		/// </summary>
		public BootstrapWorkWeekView(BootstrapScheduler scheduler) : base(scheduler) { }

		/// <summary>
		/// Stays null until CssClasses is first read, which also happens indirectly when the base
		/// calls CreateStyles.
		/// </summary>
		BootstrapWorkWeekViewCssClasses cssClasses;
		[
		NotifyParentProperty(true),
		Category("Appearance"), AutoFormatEnable,
		PersistenceMode(PersistenceMode.InnerProperty),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Description("Provides access to CSS classes applied to visual elements of the Scheduler control's Work-Week View.")
		]
		public virtual BootstrapWorkWeekViewCssClasses CssClasses {
			get {
				// Created once and reused, so the styles object built in CreateStyles and callers
				// of this property share one collection; the view passes itself as the
				// collection's owner.
				if(cssClasses == null) {
					cssClasses = new BootstrapWorkWeekViewCssClasses(this);
				}
				return cssClasses;
			}
		}

		[DefaultValue(0), LocalizableAttribute(false), AutoFormatEnable,
		   NotifyParentProperty(true), Description("")
		]
		public int ScrollAreaHeight {
			get {
				// Only a non-empty pixel unit is reported: Unit.Pixel(300) reads back as 300,
				// while a percentage or an empty unit reads back as 0. The cast to int truncates
				// any fractional pixel value.
				Unit value = Styles.ScrollAreaHeight;
				if(value.Type != UnitType.Pixel || value.IsEmpty)
					return 0;
				return (int)value.Value;
			}
			set {
				// Always stores a pixel unit, so setting 0 stores a zero-pixel unit rather than an
				// empty one; the getter still reports it as 0.
				Styles.ScrollAreaHeight = Unit.Pixel(value);
			}
		}

		/// <summary>
		/// The cast is valid because CreateAppointmentDisplayOptionsCore below creates this exact
		/// type for the base.
		/// </summary>
		[Description(""),
		NotifyParentProperty(true),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
		Category("Appearance"),
		PersistenceMode(PersistenceMode.InnerProperty),
		XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.Cached)]
		public BootstrapSchedulerDayViewAppointmentDisplayOptions AppointmentDisplayOptions { get { return (BootstrapSchedulerDayViewAppointmentDisplayOptions)base.AppointmentDisplayOptions; } }

		/// <summary>
		/// Alias for ShortDisplayName, which is re-declared below as hidden from the property grid,
		/// so the designer shows only the Bootstrap-named property.
		/// </summary>
		[Description(""),
		AutoFormatDisable,
		XtraSerializableProperty(XtraSerializationFlags.Cached),
		NotifyParentProperty(true),
		Localizable(true)
		]
		public string ViewSelectorCaption {
			get { return ShortDisplayName; }
			set { ShortDisplayName = value; }
		}

		/// <summary>
		/// Alias for DisplayName, hidden below in the same way as ShortDisplayName.
		/// </summary>
		[Description(""),
		AutoFormatDisable,
		XtraSerializableProperty(XtraSerializationFlags.Cached),
		NotifyParentProperty(true),
		Localizable(true)
		]
		public string GoToDateDialogCaption {
			get { return DisplayName; }
			set { DisplayName = value; }
		}

		/// <summary>
		/// Alias for MenuCaption, hidden below in the same way as the other caption members.
		/// </summary>
		[Description(""),
		AutoFormatDisable,
		XtraSerializableProperty(XtraSerializationFlags.Cached),
		NotifyParentProperty(true),
		Localizable(true)
		]
		public string ContextMenuCaption {
			get { return MenuCaption; }
			set { MenuCaption = value; }
		}

		/// <summary>
		/// Hides the base Control with a typed version; it casts on every read and throws
		/// InvalidCastException if the owner is not a BootstrapScheduler.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }
		/// <summary>
		/// Kept reachable from code but hidden from designers and IntelliSense; ScrollAreaHeight
		/// reads and writes its ScrollAreaHeight unit.
		/// </summary>
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new WorkWeekViewStyles Styles { get { return base.Styles; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new WorkWeekViewStyles WorkWeekViewStyles { get { return base.WorkWeekViewStyles; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string ShortDisplayName { get { return base.ShortDisplayName; } set { base.ShortDisplayName = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string DisplayName { get { return base.DisplayName; } set { base.DisplayName = value; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string MenuCaption { get { return base.MenuCaption; } set { base.MenuCaption = value; } }

		/// <summary>
		/// The base uses this helper to obtain the appointment block builder and the web renderer
		/// described further down.
		/// </summary>
		protected internal override ViewFactoryHelper CreateFactoryHelper() {
			return new BootstrapSchedulerWorkWeekViewFactoryHelper();
		}
		/// <summary>
		/// Reading CssClasses here forces its lazy creation, which ties the styles to the view's
		/// own class collection.
		/// </summary>
		protected internal override ASPxSchedulerStylesBase CreateStyles() {
			return new BootstrapWorkWeekViewStyles(Control, CssClasses);
		}
		/// <summary>
		/// Supplies the concrete type that the AppointmentDisplayOptions property casts to.
		/// </summary>
		protected internal override AppointmentDisplayOptions CreateAppointmentDisplayOptionsCore() {
			return new BootstrapSchedulerDayViewAppointmentDisplayOptions();
		}
		/// <summary>
		/// Code that formats the view object as text gets an empty string instead of the base
		/// result.
		/// </summary>
		public override string ToString() {
			return string.Empty;
		}
		/// <summary>
		/// Explicit interface member that exposes the same lazily created collection, widened to
		/// the shared base type.
		/// </summary>
		BootstrapSchedulerCssClassesBase IBootstrapSchedulerView.CssClasses { get { return CssClasses; } }
	}
}
namespace DevExpress.Web.Bootstrap.Internal {
	using System;
	using System.ComponentModel;
	using System.Drawing.Drawing2D;
	using System.Web.UI;
	using System.Web.UI.HtmlControls;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Utils;
	using DevExpress.Utils.Drawing;
	using DevExpress.XtraScheduler;
	using DevExpress.Web.ASPxScheduler;
	using DevExpress.Web.ASPxScheduler.Internal;
	using DevExpress.Web.ASPxScheduler.Rendering;
	using DevExpress.Web.Internal;
	using DevExpress.XtraScheduler.Native;
	using DevExpress.Web.ASPxScheduler.Localization;
	#region BootstrapSchedulerWorkWeekViewFactoryHelper
	/// <summary>
	/// Swaps the work-week view's building blocks for the Bootstrap day-view implementations.
	/// </summary>
	public class BootstrapSchedulerWorkWeekViewFactoryHelper : WorkWeekViewFactoryHelper {
		public override AppointmentsBlock CreateAppointmentsBlock(ASPxScheduler control) {
			// Casts the control, so it throws InvalidCastException when the scheduler is not a
			// BootstrapScheduler.
			return new BootstrapSchedulerDayViewAppointmentsBlockBuilder((BootstrapScheduler)control);
		}
		public override WebViewRenderer CreateWebViewRenderer(ISchedulerWebViewInfoBase viewInfo) {
			// The renderer requires the view behind viewInfo to be a BootstrapWorkWeekView; any
			// other view fails the cast.
			return new BootstrapSchedulerDayViewWebRenderer((BootstrapWorkWeekView)viewInfo.View, viewInfo);
		}
	}
	#endregion
	#region BootstrapWorkWeekViewStyles
	/// <summary>
	/// Turns each default style the base asks for into a style that carries only a CSS class from
	/// the Bootstrap class collections. It returns a new object per call, except for the shared
	/// empty separator and inner-border styles.
	/// </summary>
	public class BootstrapWorkWeekViewStyles : WorkWeekViewStyles {
		/// <summary>
		/// Casts Owner on each read, and so depends on the BootstrapScheduler passed to the
		/// constructor.
		/// </summary>
		protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)Owner; } }
		protected BootstrapWorkWeekViewCssClasses CssClasses { get; private set; }
		/// <summary>
		/// Read through the scheduler on every call, so scheduler-wide classes can be combined with
		/// the view-level ones below.
		/// </summary>
		protected BootstrapSchedulerCssClasses CssClassesScheduler { get { return Scheduler.CssClasses; } }
		public BootstrapWorkWeekViewStyles(BootstrapScheduler scheduler, BootstrapWorkWeekViewCssClasses cssClasses)
			: base(scheduler) {
			// Holds the view's collection, so changes made through
			// BootstrapWorkWeekView.CssClasses appear in styles built afterwards.
			CssClasses = cssClasses;
		}
		/// <summary>
		/// The top and bottom more buttons use only view-level classes, unlike
		/// GetDefaultMoreButtonStyle, which also adds the scheduler-wide class.
		/// </summary>
		protected internal override ButtonControlStyle GetTopMoreButtonStyle() {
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
			return new AllDayAreaStyle() { CssClass = CssClasses.GetAllDayAreaCssClassForRender() };
		}
		/// <summary>
		/// The left part of the all-day area reuses the all-day area class, so both parts get the
		/// same class.
		/// </summary>
		protected internal override AllDayAreaStyle GetDefaultAllDayAreaLeftStyle() {
			return new AllDayAreaStyle() { CssClass = CssClasses.GetAllDayAreaCssClassForRender() };
		}
		protected internal override CellBodyStyle GetDefaultTimeCellBodyStyle() {
			return new CellBodyStyle() { CssClass = CssClasses.GetTimeCellBodyCssClassForRender() };
		}
		/// <summary>
		/// Returns a shared static style from BootstrapSchedulerStyles rather than a new object, so
		/// callers receive the same instance each time.
		/// </summary>
		protected internal override AppointmentHorizontalSeparatorStyle GetDefaultAppointmentHorizontalSeparatorStyle() {
			return BootstrapSchedulerStyles.EmptySeparatorStyle;
		}
		protected internal override AppearanceStyle GetDefaultTimeMarkerLineStyle() {
			return new AppearanceStyle() { CssClass = CssClasses.GetTimeMarkerLineCssClassForRender() };
		}
		protected internal override AppearanceStyle GetDefaultControlStyle() {
			return base.GetDefaultControlStyle();
		}
		protected internal override HeaderStyle GetDefaultDateHeaderStyle() {
			// Combines the scheduler-wide date header class first and the view-level one second,
			// so a header can be styled for all views or for this view alone.
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(), CssClasses.GetDateHeaderCssClassForRender()) };
		}
		/// <summary>
		/// The time-line date header gets exactly the same combined classes as the ordinary date
		/// header.
		/// </summary>
		protected internal override HeaderStyle GetTimeLineDefaultDateHeaderStyle() {
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(), CssClasses.GetDateHeaderCssClassForRender()) };
		}
		/// <summary>
		/// The alternate time-line header mirrors GetDefaultAlternateDateHeaderStyle below, using
		/// the alternate classes at both levels.
		/// </summary>
		protected internal override HeaderStyle GetAlternateTimeLineDefaultDateHeaderStyle() {
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAlternateDateHeaderCssClassForRender(), CssClasses.GetAlternateDateHeaderCssClassForRender()) };
		}
		protected internal override HeaderStyle GetDefaultAlternateDateHeaderStyle() {
			return new HeaderStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAlternateDateHeaderCssClassForRender(), CssClasses.GetAlternateDateHeaderCssClassForRender()) };
		}
		/// <summary>
		/// Resource headers, corners, appointments, group separators and the more button all follow
		/// the same scheduler-then-view class combination.
		/// </summary>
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
		/// <summary>
		/// Returns the shared empty inner-borders style, so the same instance is handed out on
		/// every call, like the separator style above.
		/// </summary>
		protected internal override AppointmentInnerBordersStyle GetDefaultAppointmentInnerBordersStyle() {
			return BootstrapSchedulerStyles.InnerBordersEmptyStyle;
		}
		protected internal override MoreButtonStyle GetDefaultMoreButtonStyle() {
			return new MoreButtonStyle() { CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetMoreButtonCssClassForRender(), CssClasses.GetMoreButtonCssClassForRender()) };
		}
	}
	#endregion
}

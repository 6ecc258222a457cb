/*
 * Builds the Day View for the Bootstrap scheduler on top of the standard DayView. It replaces the
 * factory helper, the styles and the appointment display options with Bootstrap versions. The
 * factory helper creates the appointments block builder and a renderer that emits Bootstrap-marked
 * tables with "dxbs-sc" class names and turns off several inline layout steps.
 * BootstrapDayViewStyles builds each element style from CSS class collections and often joins a
 * scheduler-wide class with a view-level one. The view creates its CssClasses instance lazily and
 * passes that same instance to the styles in CreateStyles.
 */
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Web.UI;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Rendering;
using DevExpress.XtraScheduler;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using System;
using System.Web.UI.WebControls;
#pragma warning disable 1591
namespace DevExpress.Web.Bootstrap {
	#region BootstrapDayView
	public class BootstrapDayView : DayView, IBootstrapSchedulerView {
		/// <summary>
		/// Null until the CssClasses getter first runs, then reused for the life of the view.
		/// </summary>
		BootstrapDayViewCssClasses cssClasses;
		public BootstrapDayView(BootstrapScheduler scheduler)
			: base(scheduler) {
		}
		#region Properties
		[DescriptionAttribute("Provides access to CSS classes applied to visual elements of the Scheduler control's Day View."), DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
#pragma warning disable DX0013
		AutoFormatEnable, PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), Category("Appearance")]
#pragma warning restore DX0013
		public virtual BootstrapDayViewCssClasses CssClasses {
			get {
				// Lazy creation means every read returns one instance. CreateStyles also reads the
				// property, so the styles object holds the same collection that designers and page
				// markup edit.
				if (cssClasses == null)
					cssClasses = new BootstrapDayViewCssClasses(this);
				return cssClasses;
			}
		}
		[DefaultValue(0), LocalizableAttribute(false), NotifyParentProperty(true), AutoFormatEnable, Description("")]
		public int ScrollAreaHeight {
			get {
				// Only a non-empty pixel unit is reported. For example, Unit.Pixel(300) gives 300,
				// while a percentage or an empty unit gives 0.
				Unit height = Styles.ScrollAreaHeight;
				return height.Type == UnitType.Pixel && !height.IsEmpty ? (int)height.Value : 0;
			}
			// Always stores a pixel unit, so assigning 0 stores a zero-pixel Unit, which is not an
			// empty Unit.
			set { Styles.ScrollAreaHeight = Unit.Pixel(value); }
		}
#pragma warning disable DX0013
		[DescriptionAttribute(""), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), DevExpress.Utils.Serializing.XtraSerializableProperty(XtraSerializationVisibility.Content, XtraSerializationFlags.DefaultValue), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), Category("Appearance")]
#pragma warning restore DX0013
		public BootstrapSchedulerDayViewAppointmentDisplayOptions AppointmentDisplayOptions {
			// The cast relies on CreateAppointmentDisplayOptionsCore below creating the options as
			// this Bootstrap type.
			get { return (BootstrapSchedulerDayViewAppointmentDisplayOptions)AppointmentDisplayOptionsInternal; }
		}
		[DescriptionAttribute(""), XtraSerializableProperty(XtraSerializationFlags.DefaultValue), NotifyParentProperty(true), AutoFormatDisable, Localizable(true)]
		public string ViewSelectorCaption {
			get { return ShortDisplayName; }
			set { ShortDisplayName = value; }
		}
		[DescriptionAttribute(""), XtraSerializableProperty(XtraSerializationFlags.DefaultValue), AutoFormatDisable, Localizable(true), NotifyParentProperty(true)]
		public string GoToDateDialogCaption {
			get { return DisplayName; }
			set { DisplayName = value; }
		}
		[DescriptionAttribute(""), XtraSerializableProperty(XtraSerializationFlags.DefaultValue), Localizable(true), AutoFormatDisable, NotifyParentProperty(true)]
		public string ContextMenuCaption {
			get { return MenuCaption; }
			set { MenuCaption = value; }
		}
		#endregion
		#region Hidden properties
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public BootstrapScheduler Control {
			get { return (BootstrapScheduler)base.Control; }
		}
		/// <summary>
		/// Each member in this region uses new only to hide the inherited member from the property
		/// grid, serialization and IntelliSense. Reads and writes still pass straight to the base
		/// member.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new DayViewStyles Styles {
			get { return base.Styles; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new DayViewStyles DayViewStyles {
			get { return base.DayViewStyles; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string ShortDisplayName {
			get { return base.ShortDisplayName; }
			set { base.ShortDisplayName = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string DisplayName {
			get { return base.DisplayName; }
			set { base.DisplayName = value; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new string MenuCaption {
			get { return base.MenuCaption; }
			set { base.MenuCaption = value; }
		}
		#endregion
		#region Initializations
		/// <summary>
		/// Switches appointment block building and rendering to the Bootstrap classes below.
		/// </summary>
		protected internal override ViewFactoryHelper CreateFactoryHelper() {
			return new BootstrapSchedulerDayViewFactoryHelper();
		}
		/// <summary>
		/// Reading CssClasses here creates the collection if needed, so the styles always get a
		/// non-null instance shared with the view.
		/// </summary>
		protected internal override ASPxSchedulerStylesBase CreateStyles() {
			return new BootstrapDayViewStyles(Control, CssClasses);
		}
		protected internal override AppointmentDisplayOptions CreateAppointmentDisplayOptionsCore() {
			return new BootstrapSchedulerDayViewAppointmentDisplayOptions();
		}
		#endregion
		/// <summary>
		/// Returns an empty string instead of the base text.
		/// </summary>
		public override string ToString() {
			return String.Empty;
		}
		/// <summary>
		/// Explicit interface member that exposes the typed collection as the shared base type.
		/// </summary>
		BootstrapSchedulerCssClassesBase IBootstrapSchedulerView.CssClasses {
			get { return CssClasses; }
		}
	}
	#endregion
}
namespace DevExpress.Web.Bootstrap {
	#region BootstrapSchedulerDayViewAppointmentDisplayOptions
	/// <summary>
	/// Appointment options for Bootstrap day-based views. Shadows are always reported off and
	/// column padding is forced to zero.
	/// </summary>
	public class BootstrapSchedulerDayViewAppointmentDisplayOptions : ASPxDayViewAppointmentDisplayOptions {
		#region Hidden properties
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new SchedulerColumnPadding ColumnPadding {
			// GetColumnPadding below does not read this value; it reports zero padding instead.
			get { return base.ColumnPadding; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public new bool ShowShadows {
			// Always false, and there is no setter, so shadows cannot be turned on through this
			// type.
			get { return false; }
		}
		#endregion
		protected internal override SchedulerColumnPadding GetColumnPadding() {
			// Returns a new zero left and right padding object on each call, whatever
			// ColumnPadding holds.
			return new SchedulerColumnPadding { Left = 0, Right = 0 };
		}
	}
	#endregion
}
namespace DevExpress.Web.Bootstrap.Internal {
	#region BootstrapSchedulerDayViewFactoryHelper
	public class BootstrapSchedulerDayViewFactoryHelper : DayViewFactoryHelper {
		public override AppointmentsBlock CreateAppointmentsBlock(DevExpress.Web.ASPxScheduler.ASPxScheduler control) {
			// Passing any control that is not a BootstrapScheduler throws InvalidCastException at
			// this cast.
			return new BootstrapSchedulerDayViewAppointmentsBlockBuilder((BootstrapScheduler)control);
		}
		public override WebViewRenderer CreateWebViewRenderer(ISchedulerWebViewInfoBase viewInfo) {
			// The view from the view info must be a DayView, or the cast throws.
			return new BootstrapSchedulerDayViewWebRenderer((DayView)viewInfo.View, viewInfo);
		}
	}
	#endregion
	#region BootstrapSchedulerDayViewAppointmentsBlockBuilder
	/// <summary>
	/// Adds no behaviour; the constructor only narrows the accepted control to BootstrapScheduler.
	/// </summary>
	public class BootstrapSchedulerDayViewAppointmentsBlockBuilder : DayViewAppointmentsBlockBuilder {
		public BootstrapSchedulerDayViewAppointmentsBlockBuilder(BootstrapScheduler scheduler)
			: base(scheduler) {
		}
	}
	#endregion
	#region BootstrapSchedulerDayViewWebRenderer
	public class BootstrapSchedulerDayViewWebRenderer : DayViewWebRenderer {
		/// <summary>
		/// These overrides replace the base class-name pieces for the header, the all-day area, the
		/// scroll containers and the view with short Bootstrap-specific values.
		/// </summary>
		protected override string HeaderTableClassName { get { return "-dvht"; } }
		protected override string HeaderContainerClassName { get { return "-dvhc"; } }
		protected override string AllDayAreaScrollContainerClassName { get { return "-dvadasc"; } }
		protected override string ContentScrollContainerClassName { get { return "-dvcsc"; } }
		protected override string ContentScrollContentClassName { get { return "-dvcscontent"; } }
		protected override string ScrollBodyTableClassName { get { return "-dvst"; } }
		protected override string ViewClassName {
			get { return "-dayview"; }
		}
		protected override string GetCssClassPrefix() {
			return "dxbs-sc";
		}
		public BootstrapSchedulerDayViewWebRenderer(DayView view, ISchedulerWebViewInfoBase viewInfo) : base(view, viewInfo) { }
		/// <summary>
		/// The main table is built the same way as every other table, so it also gets the Bootstrap
		/// table marker.
		/// </summary>
		protected override Table CreateMainTable() {
			return CreateTableElement();
		}
		protected override Table CreateTableElement() {
			Table table = RenderUtils.CreateTable();
			// Marks the table as a Bootstrap table render element instead of leaving it a plain
			// table.
			BootstrapRenderUtils.SetRenderElement(table, BootstrapRenderElement.Table);
			return table;
		}
		/// <summary>
		/// The empty overrides here skip the base work at these points: syncing header and body
		/// cells, setting scroll content width, styling scrollbar cells and applying styles.
		/// </summary>
		protected override void PrepareSyncCells(Table headerTable, Table bodyTable, int slaveRowIndex, int masterRowIndex) { }
		protected override void SetScrollContentWidthIfNeeded(WebControl scrollContent) { }
		protected internal override void ApplySlaveRowScrollbarCellStyles(TableRow slaveRow) {
		}
		public override void ApplyStyles() { }
		protected override void PrepareScrollContainer(WebControl container, Unit height) {
			// An empty height leaves the container's height unset. The scroll class name from the
			// render service is appended either way.
			if(!height.IsEmpty)
				container.Height = height;
			RenderUtils.AppendDefaultDXClassName(container, View.Control.Services.RenderService.GetViewScrollCssClassName());
		}
	}
	#endregion
	#region BootstrapDayViewStyles
	/// <summary>
	/// Supplies default element styles for the Bootstrap Day View, built from the view's CSS
	/// classes and often the scheduler's as well.
	/// </summary>
	public class BootstrapDayViewStyles : DayViewStyles {
		public BootstrapDayViewStyles(BootstrapScheduler scheduler, BootstrapDayViewCssClasses cssClasses)
			: base(scheduler) {
			// The setter is private, so the collection is fixed once, at construction.
			this.CssClasses = cssClasses;
		}
		protected BootstrapScheduler Scheduler {
			// Assumes the owner passed to the base constructor is the BootstrapScheduler given to
			// this constructor.
			get { return (BootstrapScheduler)Owner; }
		}
		protected BootstrapDayViewCssClasses CssClasses {
			get;
			private set;
		}
		protected BootstrapSchedulerCssClasses CssClassesScheduler {
			get { return Scheduler.CssClasses; }
		}
		protected internal override ButtonControlStyle GetTopMoreButtonStyle() {
			// The top and bottom more buttons use only the view-level class. The generic more
			// button further down combines both levels.
			return new ButtonControlStyle {
				CssClass = CssClasses.GetTopMoreButtonCssClassForRender()
			};
		}
		protected internal override ButtonControlStyle GetBottomMoreButtonStyle() {
			return new ButtonControlStyle {
				CssClass = CssClasses.GetBottomMoreButtonCssClassForRender()
			};
		}
		protected internal override AppearanceStyle GetDefaultTimeMarkerStyle() {
			return new AppearanceStyle() {
				CssClass = CssClasses.GetTimeMarkerCssClassForRender()
			};
		}
		protected internal override TimeRulerItemStyle GetDefaultTimeRulerHoursItemStyle() {
			return new TimeRulerItemStyle() {
				CssClass = CssClasses.GetTimeRulerHoursItemCssClassForRender()
			};
		}
		protected internal override TimeRulerItemStyle GetDefaultTimeRulerMinuteItemStyle() {
			return new TimeRulerItemStyle() {
				CssClass = CssClasses.GetTimeRulerMinuteItemCssClassForRender()
			};
		}
		protected internal override AllDayAreaStyle GetDefaultAllDayAreaStyle() {
			return new AllDayAreaStyle() {
				CssClass = CssClasses.GetAllDayAreaCssClassForRender()
			};
		}
		protected internal override AllDayAreaStyle GetDefaultAllDayAreaLeftStyle() {
			// The left all-day area reuses the class of the main all-day area.
			return new AllDayAreaStyle() {
				CssClass = CssClasses.GetAllDayAreaCssClassForRender()
			};
		}
		protected internal override CellBodyStyle GetDefaultTimeCellBodyStyle() {
			return new CellBodyStyle() {
				CssClass = CssClasses.GetTimeCellBodyCssClassForRender()
			};
		}
		protected internal override AppointmentHorizontalSeparatorStyle GetDefaultAppointmentHorizontalSeparatorStyle() {
			// Returns a shared empty style object, not a new one on each call.
			return BootstrapSchedulerStyles.EmptySeparatorStyle;
		}
		protected internal override AppearanceStyle GetDefaultTimeMarkerLineStyle() {
			return new AppearanceStyle() {
				CssClass = CssClasses.GetTimeMarkerLineCssClassForRender()
			};
		}
		protected internal override AppearanceStyle GetDefaultControlStyle() {
			return base.GetDefaultControlStyle();
		}
		protected internal override HeaderStyle GetDefaultDateHeaderStyle() {
			// Header, corner, appointment, separator and more-button styles join the
			// scheduler-level class first and the view-level class second into one class
			// attribute.
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(), CssClasses.GetDateHeaderCssClassForRender())
			};
		}
		protected internal override HeaderStyle GetTimeLineDefaultDateHeaderStyle() {
			// The timeline date headers use the same class pair as the regular date headers.
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDateHeaderCssClassForRender(), CssClasses.GetDateHeaderCssClassForRender())
			};
		}
		protected internal override HeaderStyle GetAlternateTimeLineDefaultDateHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAlternateDateHeaderCssClassForRender(), CssClasses.GetAlternateDateHeaderCssClassForRender())
			};
		}
		protected internal override HeaderStyle GetDefaultAlternateDateHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAlternateDateHeaderCssClassForRender(), CssClasses.GetAlternateDateHeaderCssClassForRender())
			};
		}
		protected internal override HorizontalResourceHeaderStyle GetDefaultHorizontalResourceHeaderStyle() {
			return new HorizontalResourceHeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetHorizontalResourceHeaderCssClassForRender(), CssClasses.GetHorizontalResourceHeaderCssClassForRender())
			};
		}
		protected internal override HeaderStyle GetDefaultVerticalResourceHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetVerticalResourceHeaderCssClassForRender(), CssClasses.GetVerticalResourceHeaderCssClassForRender())
			};
		}
		protected internal override HeaderStyle GetDefaultDayHeaderStyle() {
			return new HeaderStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetDayHeaderCssClassForRender(), CssClasses.GetDayHeaderCssClassForRender())
			};
		}
		protected internal override RightTopCornerStyle GetDefaultRightTopCornerStyle() {
			return new RightTopCornerStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetRightTopCornerCssClassForRender(), CssClasses.GetRightTopCornerCssClassForRender())
			};
		}
		protected internal override LeftTopCornerStyle GetDefaultLeftTopCornerStyle() {
			return new LeftTopCornerStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetLeftTopCornerCssClassForRender(), CssClasses.GetLeftTopCornerCssClassForRender())
			};
		}
		protected internal override AppointmentStyle GetDefaultAppointmentStyle() {
			return new AppointmentStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetAppointmentCssClassForRender(), CssClasses.GetAppointmentCssClassForRender())
			};
		}
		protected internal override GroupSeparatorStyle GetDefaultGroupSeparatorVerticalStyle() {
			return new GroupSeparatorStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetGroupSeparatorVerticalCssClassForRender(), CssClasses.GetGroupSeparatorVerticalCssClassForRender())
			};
		}
		protected internal override GroupSeparatorStyle GetDefaultGroupSeparatorHorizontalStyle() {
			return new GroupSeparatorStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetGroupSeparatorHorizontalCssClassForRender(), CssClasses.GetGroupSeparatorHorizontalCssClassForRender())
			};
		}
		protected internal override AppointmentInnerBordersStyle GetDefaultAppointmentInnerBordersStyle() {
			// Returns a shared empty style object, as the separator style does.
			return BootstrapSchedulerStyles.InnerBordersEmptyStyle;
		}
		protected internal override MoreButtonStyle GetDefaultMoreButtonStyle() {
			return new MoreButtonStyle() {
				CssClass = RenderUtils.CombineCssClasses(CssClassesScheduler.GetMoreButtonCssClassForRender(), CssClasses.GetMoreButtonCssClassForRender())
			};
		}
	}
	#endregion
}

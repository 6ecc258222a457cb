/*
 * Describes the CSS class settings of the scheduler's agenda view. Each class name is kept under a
 * string key. The Get/SetCssClass pairs read and write that key, PopulateCssClassesList registers
 * it with the base, and the ...ForRender methods read it back at render time. The top-level agenda
 * class holds one flat EmptyCell entry and five nested groups: appointment rows, horizontal and
 * vertical date headers, and their "today" variants. Each group is created on first access and
 * copied member by member in Assign. Inherited view entries that the agenda view does not expose
 * are hidden from the designer and serialization, but they still read and write the base storage.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Root of the agenda view's CSS settings. It adds one flat entry of its own and groups the
	/// rest into nested objects that persist as inner properties.
	/// </summary>
	public class BootstrapAgendaViewCssClasses : BootstrapViewCssClasses {
		/// <summary>
		/// The same key is used by the EmptyCell property, by PopulateCssClassesList and by
		/// GetEmptyCellCssClassForRender, so changing it in one place only would split them.
		/// </summary>
		const string EmptyCellKey = "EmptyCell";
		/// <summary>
		/// Each nested group stays null until its property getter first runs.
		/// </summary>
		BootstrapAgendaViewAppointmentRowCssClasses appointmentRow;
		BootstrapAgendaViewHorizontalDateHeaderCssClasses horizontalDateHeader;
		BootstrapAgendaViewTodayHorizontalDateHeaderCssClasses todayHorizontalDateHeader;
		BootstrapAgendaViewTodayVerticalDateHeaderCssClasses todayVerticalDateHeader;
		BootstrapAgendaViewVerticalDateHeaderCssClasses verticalDateHeader;
		/// <summary>
		/// The view goes to the base only. The nested groups are built from
		/// Scheduler.Views.AgendaView instead, whatever view was passed here.
		/// </summary>
		public BootstrapAgendaViewCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
			: base(view) {
		}
		[AutoFormatEnable()]
		[NotifyParentProperty(true)]
		[Category("Appearance")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public virtual BootstrapAgendaViewAppointmentRowCssClasses AppointmentRow {
			get {
				// Lazy creation means that merely reading the property, for example in Assign or
				// by the designer, allocates the group.
				if(appointmentRow == null) {
					appointmentRow = new BootstrapAgendaViewAppointmentRowCssClasses(Scheduler.Views.AgendaView);
				}
				return appointmentRow;
			}
		}
		/// <summary>
		/// Direct cast of the owner, so it throws InvalidCastException when the owner is not a
		/// BootstrapScheduler. Every nested getter depends on it.
		/// </summary>
		protected BootstrapScheduler Scheduler {
			get { return (BootstrapScheduler)Owner; }
		}
		[Description("")]
		[AutoFormatEnable()]
		[NotifyParentProperty(true)]
		[Category("Appearance")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public virtual BootstrapAgendaViewHorizontalDateHeaderCssClasses HorizontalDateHeader {
			get {
				if(horizontalDateHeader == null) {
					horizontalDateHeader = new BootstrapAgendaViewHorizontalDateHeaderCssClasses(Scheduler.Views.AgendaView);
				}
				return horizontalDateHeader;
			}
		}
		[AutoFormatEnable()]
		[NotifyParentProperty(true)]
		[Category("Appearance")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public virtual BootstrapAgendaViewTodayHorizontalDateHeaderCssClasses TodayHorizontalDateHeader {
			get {
				if(todayHorizontalDateHeader == null) {
					todayHorizontalDateHeader = new BootstrapAgendaViewTodayHorizontalDateHeaderCssClasses(Scheduler.Views.AgendaView);
				}
				return todayHorizontalDateHeader;
			}
		}
		[AutoFormatEnable()]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[NotifyParentProperty(true)]
		[Category("Appearance")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[Description("")]
		public virtual BootstrapAgendaViewTodayVerticalDateHeaderCssClasses TodayVerticalDateHeader {
			get {
				if(todayVerticalDateHeader == null) {
					todayVerticalDateHeader = new BootstrapAgendaViewTodayVerticalDateHeaderCssClasses(Scheduler.Views.AgendaView);
				}
				return todayVerticalDateHeader;
			}
		}
		[Description("")]
		[AutoFormatEnable()]
		[NotifyParentProperty(true)]
		[Category("Appearance")]
		[PersistenceMode(PersistenceMode.InnerProperty)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public virtual BootstrapAgendaViewVerticalDateHeaderCssClasses VerticalDateHeader {
			get {
				if(verticalDateHeader == null) {
					verticalDateHeader = new BootstrapAgendaViewVerticalDateHeaderCssClasses(Scheduler.Views.AgendaView);
				}
				return verticalDateHeader;
			}
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string EmptyCell {
			// Reads the value stored under EmptyCellKey. An unset entry is declared with the
			// default "".
			get { return GetCssClass(EmptyCellKey); }
			set { SetCssClass(EmptyCellKey, value); }
		}
		/// <summary>
		/// This and the following hidden overrides keep the base values reachable in code while
		/// removing them from IntelliSense, the property grid and markup serialization. Values set
		/// through them still land in the base storage.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string DateHeader {
			get { return base.DateHeader; }
			set { base.DateHeader = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string AlternateDateHeader {
			get { return base.AlternateDateHeader; }
			set { base.AlternateDateHeader = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string DayHeader {
			get { return base.DayHeader; }
			set { base.DayHeader = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string HorizontalResourceHeader {
			get { return base.HorizontalResourceHeader; }
			set { base.HorizontalResourceHeader = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string VerticalResourceHeader {
			get { return base.VerticalResourceHeader; }
			set { base.VerticalResourceHeader = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string Appointment {
			get { return base.Appointment; }
			set { base.Appointment = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string MoreButton {
			get { return base.MoreButton; }
			set { base.MoreButton = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string RightTopCorner {
			get { return base.RightTopCorner; }
			set { base.RightTopCorner = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string LeftTopCorner {
			get { return base.LeftTopCorner; }
			set { base.LeftTopCorner = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string GroupSeparatorHorizontal {
			get { return base.GroupSeparatorHorizontal; }
			set { base.GroupSeparatorHorizontal = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new string GroupSeparatorVertical {
			get { return base.GroupSeparatorVertical; }
			set { base.GroupSeparatorVertical = value; }
		}
		/// <summary>
		/// Base keys come first, then the agenda-only key. The nested groups register their own
		/// keys in their own lists.
		/// </summary>
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			list.AddRange(new List<string> { EmptyCellKey });
		}
		/// <summary>
		/// The base copy runs first. The nested groups are copied only when the source is also
		/// agenda view settings.
		/// </summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			// The "as" cast yields null for any other settings type, so that case keeps the base
			// copy and leaves the nested groups untouched.
			BootstrapAgendaViewCssClasses sourceCssClasses = source as BootstrapAgendaViewCssClasses;
			if(sourceCssClasses != null) {
				// Reading these properties on both sides creates any group still missing, so after
				// this call all five groups exist on this object and on the source.
				AppointmentRow.Assign(sourceCssClasses.AppointmentRow);
				HorizontalDateHeader.Assign(sourceCssClasses.HorizontalDateHeader);
				TodayHorizontalDateHeader.Assign(sourceCssClasses.TodayHorizontalDateHeader);
				TodayVerticalDateHeader.Assign(sourceCssClasses.TodayVerticalDateHeader);
				VerticalDateHeader.Assign(sourceCssClasses.VerticalDateHeader);
			}
		}
		/// <summary>
		/// Render-time counterpart of EmptyCell. It goes through GetCssClassForRender rather than
		/// the raw getter.
		/// </summary>
		protected internal string GetEmptyCellCssClassForRender() {
			return GetCssClassForRender(EmptyCellKey);
		}
	}
	/// <summary>
	/// Common base of the agenda view's nested groups. Each group is bound to the control that owns
	/// the given view, not to the view itself.
	/// </summary>
	public class BootstrapAgendaViewElementCssClasses : BootstrapCssClasses {
		/// <summary>
		/// view.Control is read at once, so a null view throws here.
		/// </summary>
		public BootstrapAgendaViewElementCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
			: base(view.Control) {
		}
		/// <summary>
		/// The control-level class is hidden in the groups and only forwarded to the base.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override string Control {
			get { return base.Control; }
			set { base.Control = value; }
		}
	}
	/// <summary>
	/// Class names for the cells of one appointment row: status, icon, time, main content, resource
	/// and the start/end arrow icons.
	/// </summary>
	public class BootstrapAgendaViewAppointmentRowCssClasses : BootstrapAgendaViewElementCssClasses {
		/// <summary>
		/// Each key below backs the property, the list entry and the render getter of the same
		/// name.
		/// </summary>
		const string EndArrowIconCellKey = "EndArrowIconCell";
		const string IconCellKey = "IconCell";
		const string MainContentCellKey = "MainContentCell";
		const string ResourceCellKey = "ResourceCell";
		const string StartArrowIconCellKey = "StartArrowIconCell";
		const string StatusCellKey = "StatusCell";
		const string TimeCellKey = "TimeCell";
		public BootstrapAgendaViewAppointmentRowCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
			: base(view) {
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string EndArrowIconCell {
			get { return GetCssClass(EndArrowIconCellKey); }
			set { SetCssClass(EndArrowIconCellKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string IconCell {
			get { return GetCssClass(IconCellKey); }
			set { SetCssClass(IconCellKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string MainContentCell {
			get { return GetCssClass(MainContentCellKey); }
			set { SetCssClass(MainContentCellKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string ResourceCell {
			get { return GetCssClass(ResourceCellKey); }
			set { SetCssClass(ResourceCellKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string StartArrowIconCell {
			get { return GetCssClass(StartArrowIconCellKey); }
			set { SetCssClass(StartArrowIconCellKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string StatusCell {
			get { return GetCssClass(StatusCellKey); }
			set { SetCssClass(StatusCellKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string TimeCell {
			get { return GetCssClass(TimeCellKey); }
			set { SetCssClass(TimeCellKey, value); }
		}
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			// All seven row keys are added after the base keys in one call.
			list.AddRange(new List<string> { EndArrowIconCellKey, IconCellKey, MainContentCellKey, ResourceCellKey, StartArrowIconCellKey, StatusCellKey, TimeCellKey });
		}
		/// <summary>
		/// The seven render getters map one to one onto the keys above.
		/// </summary>
		protected internal string GetEndArrowIconCellCssClassForRender() {
			return GetCssClassForRender(EndArrowIconCellKey);
		}
		protected internal string GetIconCellCssClassForRender() {
			return GetCssClassForRender(IconCellKey);
		}
		protected internal string GetMainContentCellCssClassForRender() {
			return GetCssClassForRender(MainContentCellKey);
		}
		protected internal string GetResourceCellCssClassForRender() {
			return GetCssClassForRender(ResourceCellKey);
		}
		protected internal string GetStartArrowIconCellCssClassForRender() {
			return GetCssClassForRender(StartArrowIconCellKey);
		}
		protected internal string GetStatusCellCssClassForRender() {
			return GetCssClassForRender(StatusCellKey);
		}
		protected internal string GetTimeCellCssClassForRender() {
			return GetCssClassForRender(TimeCellKey);
		}
	}
	/// <summary>
	/// Shared set of three entries (date row, day caption, year caption) for both the normal and
	/// the "today" horizontal date headers.
	/// </summary>
	public class BootstrapAgendaViewHorizontalDateHeaderCssClassesBase : BootstrapAgendaViewElementCssClasses {
		const string DateRowKey = "DateRow";
		const string DayCaptionKey = "DayCaption";
		const string YearCaptionKey = "YearCaption";
		public BootstrapAgendaViewHorizontalDateHeaderCssClassesBase(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
			: base(view) {
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string DateRow {
			get { return GetCssClass(DateRowKey); }
			set { SetCssClass(DateRowKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string DayCaption {
			get { return GetCssClass(DayCaptionKey); }
			set { SetCssClass(DayCaptionKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string YearCaption {
			get { return GetCssClass(YearCaptionKey); }
			set { SetCssClass(YearCaptionKey, value); }
		}
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			// Added once here, so both derived horizontal header classes register the same three
			// keys.
			list.AddRange(new List<string> { DateRowKey, DayCaptionKey, YearCaptionKey });
		}
		protected internal string GetDateRowCssClassForRender() {
			return GetCssClassForRender(DateRowKey);
		}
		protected internal string GetDayCaptionCssClassForRender() {
			return GetCssClassForRender(DayCaptionKey);
		}
		protected internal string GetYearCaptionCssClassForRender() {
			return GetCssClassForRender(YearCaptionKey);
		}
	}
	/// <summary>
	/// Adds nothing. It exists so the normal header has its own type next to the "today" variant.
	/// </summary>
	public class BootstrapAgendaViewHorizontalDateHeaderCssClasses : BootstrapAgendaViewHorizontalDateHeaderCssClassesBase {
		public BootstrapAgendaViewHorizontalDateHeaderCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
			: base(view) {
		}
	}
	/// <summary>
	/// Same keys as the normal horizontal header. The separate instance lets today's header carry
	/// different class names.
	/// </summary>
	public class BootstrapAgendaViewTodayHorizontalDateHeaderCssClasses : BootstrapAgendaViewHorizontalDateHeaderCssClassesBase {
		public BootstrapAgendaViewTodayHorizontalDateHeaderCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
			: base(view) {
		}
	}
	/// <summary>
	/// Four cell entries (date, day, day of week, month of year) for vertical date headers. Despite
	/// its name, this class is also the base of the normal vertical header.
	/// </summary>
	public class BootstrapAgendaViewTodayVerticalDateHeaderCssClassesBase : BootstrapAgendaViewElementCssClasses {
		const string DateCellKey = "DateCell";
		const string DayCellKey = "DayCell";
		const string DayOfWeekCellKey = "DayOfWeekCell";
		const string MonthOfYearCellKey = "MonthOfYearCell";
		public BootstrapAgendaViewTodayVerticalDateHeaderCssClassesBase(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
			: base(view) {
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string DateCell {
			get { return GetCssClass(DateCellKey); }
			set { SetCssClass(DateCellKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string DayCell {
			get { return GetCssClass(DayCellKey); }
			set { SetCssClass(DayCellKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string DayOfWeekCell {
			get { return GetCssClass(DayOfWeekCellKey); }
			set { SetCssClass(DayOfWeekCellKey, value); }
		}
		[AutoFormatEnable()]
		[DefaultValue("")]
		[Description("")]
		[Localizable(false)]
		[NotifyParentProperty(true)]
		public string MonthOfYearCell {
			get { return GetCssClass(MonthOfYearCellKey); }
			set { SetCssClass(MonthOfYearCellKey, value); }
		}
		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			// Registered here for both vertical header types.
			list.AddRange(new List<string> { DateCellKey, DayCellKey, DayOfWeekCellKey, MonthOfYearCellKey });
		}
		protected internal string GetDateCellCssClassForRender() {
			return GetCssClassForRender(DateCellKey);
		}
		protected internal string GetDayCellCssClassForRender() {
			return GetCssClassForRender(DayCellKey);
		}
		protected internal string GetDayOfWeekCellCssClassForRender() {
			return GetCssClassForRender(DayOfWeekCellKey);
		}
		protected internal string GetMonthOfYearCellCssClassForRender() {
			return GetCssClassForRender(MonthOfYearCellKey);
		}
	}
	/// <summary>
	/// Adds no keys. It only gives today's vertical header its own instance.
	/// </summary>
	public class BootstrapAgendaViewTodayVerticalDateHeaderCssClasses : BootstrapAgendaViewTodayVerticalDateHeaderCssClassesBase {
		public BootstrapAgendaViewTodayVerticalDateHeaderCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
			: base(view) {
		}
	}
	/// <summary>
	/// Derives from the "today" base, so the normal and today vertical headers expose exactly the
	/// same four entries.
	/// </summary>
	public class BootstrapAgendaViewVerticalDateHeaderCssClasses : BootstrapAgendaViewTodayVerticalDateHeaderCssClassesBase {
		public BootstrapAgendaViewVerticalDateHeaderCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
			: base(view) {
		}
	}
}

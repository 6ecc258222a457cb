// Stand-in for the Bootstrap controls library's calendar and date-editor markup (the calendar's root control, the date editor's control with its drop-down calendar, the fast-navigation panel) and the calendar css-class getters, written from fragment 053's callers; compiled into 053.
namespace DevExpress.Web.Bootstrap {
	using System;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Bootstrap.Internal;
	using DevExpress.Web.Internal;

	/// <summary>The css classes of the calendar's and the date editor's parts: the class set by the page, kept by key.</summary>
	public partial class BootstrapEditorCssClassesBase {
		protected internal string GetCalendarCssClass() { return GetControlCssClassForRender("Calendar"); }
		protected internal string GetCalendarButtonCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-button", GetCssClassForRender("CalendarButton") }); }
		protected internal string GetCalendarHeaderCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-header", GetCssClassForRender("CalendarHeader") }); }
		protected internal string GetCalendarFooterCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-footer", GetCssClassForRender("CalendarFooter") }); }
		protected internal string GetMonthGridCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-month-grid", GetCssClassForRender("CalendarMonthGrid") }); }
		protected internal string GetCalendarDayHeaderCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-day-header", GetCssClassForRender("CalendarDayHeader") }); }
		protected internal string GetCalendarWeekNumberCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-week-number", GetCssClassForRender("CalendarWeekNumber") }); }
		protected internal string GetCalendarDayCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-day", GetCssClassForRender("CalendarDay") }); }
		protected internal string GetCalendarDayDisabledCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-day-disabled", GetCssClassForRender("CalendarDayDisabled") }); }
		protected internal string GetCalendarDayOtherMonthCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-day-other-month", GetCssClassForRender("CalendarDayOtherMonth") }); }
		protected internal string GetCalendarDayOutOfRangeCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-day-out-of-range", GetCssClassForRender("CalendarDayOutOfRange") }); }
		protected internal string GetCalendarDaySelectedCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-day-selected", GetCssClassForRender("CalendarDaySelected") }); }
		protected internal string GetCalendarDayWeekEndCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-day-weekend", GetCssClassForRender("CalendarDayWeekEnd") }); }
		protected internal string GetCalendarTodayCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-today", GetCssClassForRender("CalendarToday") }); }
		protected internal string GetCalendarFastNavigationCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-fast-nav", GetCssClassForRender("CalendarFastNavigation") }); }
		protected internal string GetCalendarFastNavHeaderCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-fast-nav-header", GetCssClassForRender("CalendarFastNavHeader") }); }
		protected internal string GetCalendarFastNavItemCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-fast-nav-item", GetCssClassForRender("CalendarFastNavItem") }); }
		protected internal string GetCalendarFastNavItemOtherPeriodCssClass() { return RenderUtils.CombineCssClasses(new[] { "calendar-fast-nav-item-other", GetCssClassForRender("CalendarFastNavItemOtherPeriod") }); }
		protected internal string GetDateEditTimeSectionCssClass() { return RenderUtils.CombineCssClasses(new[] { "date-edit-time-section", GetCssClassForRender("DateEditTimeSection") }); }
	}

	/// <summary>The markup of a Bootstrap calendar: its caption, one month view per row and column, the time section (in a date editor) and the footer buttons.</summary>
	public class BootstrapCalendarControl : ASPxInternalWebControl {
		public BootstrapCalendarControl(BootstrapCalendar calendar) { Calendar = calendar; }
		protected BootstrapCalendar Calendar { get; private set; }
		protected WebControl CaptionControl { get; set; }
		protected WebControl ViewsContainer { get; set; }
		protected BSCalendarTimeSection TimeSection { get; set; }
		protected BSCalendarFooter Footer { get; set; }
		protected override bool HasRootTag() { return true; }
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		protected override void ClearControlFields() {
			CaptionControl = null;
			ViewsContainer = null;
			TimeSection = null;
			Footer = null;
		}
		protected override void CreateControlHierarchy() {
			string caption = Calendar.GetActualCaption();
			if(!string.IsNullOrEmpty(caption))
				CaptionControl = new BootstrapEditCaptionControl(Calendar.HtmlEncode(caption), Calendar.ClientID, Calendar.CaptionSettings.Hidden,
					Calendar.HtmlEncode(Calendar.GetRequiredMark()), Calendar.HtmlEncode(Calendar.GetOptionalMark()));
			bool captionBefore = Calendar.CaptionSettings.Position == BootstrapCaptionPosition.Before;
			if(CaptionControl != null && captionBefore)
				Controls.Add(CaptionControl);
			ViewsContainer = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			Controls.Add(ViewsContainer);
			for(int row = 0; row < Math.Max(Calendar.Rows, 1); row++)
				for(int column = 0; column < Math.Max(Calendar.Columns, 1); column++)
					ViewsContainer.Controls.Add(new BSCalendarView(new CalendarViewInfo(Calendar, row, column)));
			if(Calendar.TimeSectionOwner != null && Calendar.TimeSectionOwner.ShowTimeSection) {
				TimeSection = new BSCalendarTimeSection(Calendar);
				Controls.Add(TimeSection);
			}
			if(Calendar.ShowTodayButton || Calendar.ShowClearButton || TimeSection != null) {
				Footer = new BSCalendarFooter(Calendar);
				Controls.Add(Footer);
			}
			if(CaptionControl != null && !captionBefore)
				Controls.Add(CaptionControl);
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.AssignAttributes(Calendar, this);
			RenderUtils.AppendDefaultDXClassName(this, Calendar.CssClasses.GetCalendarCssClass());
			RenderUtils.SetVisibility(this, Calendar.IsClientVisible(), true);
			if(Calendar.IsMultiView())
				RenderUtils.SetStyleStringAttribute(ViewsContainer, "display", "flex");
		}
	}

	/// <summary>The markup of a Bootstrap date editor: the drop-down editor's input and buttons, with a Bootstrap calendar in its drop-down window.</summary>
	public partial class BootstrapDateEditControl : BootstrapDropDownEditControlBase {
		BootstrapCalendar calendar;
		public BootstrapDateEditControl(BootstrapDateEdit dateEdit) : base(dateEdit) { }
		protected BootstrapDateEdit DateEdit { get { return (BootstrapDateEdit)DropDownEdit; } }
		/// <summary>The drop-down calendar (made on first use); it shows the editor's time section.</summary>
		protected internal BootstrapCalendar Calendar {
			get {
				if(calendar == null) {
					calendar = new BootstrapCalendar(DateEdit);
					calendar.ID = "C";
					calendar.TimeSectionOwner = DateEdit;
				}
				return calendar;
			}
		}
		protected override string Caption { get { return DateEdit.GetActualCaption(); } }
		protected override BootstrapCaptionPosition CaptionPosition { get { return DateEdit.CaptionSettings.Position; } }
		protected override string RequiredMark { get { return DateEdit.GetRequiredMark(); } }
		protected override string OptionalMark { get { return DateEdit.GetOptionalMark(); } }
		protected override bool HiddenCaption { get { return DateEdit.CaptionSettings.Hidden; } }
		protected override BootstrapClearButton ClearButton { get { return DateEdit.Properties.ClearButton; } }
		protected override BootstrapDropDownButton DropDownButton { get { return DateEdit.Properties.DropDownButton; } }
		protected override BootstrapButtonEditCssClasses CssClasses { get { return DateEdit.CssClasses; } }
		protected override bool IsButtonEnabled(EditButton button) { return DateEdit.IsButtonEnabled(button); }
		/// <summary>The drop-down window: a div that holds the calendar.</summary>
		protected override WebControl CreateDropDownWindowControl() {
			WebControl control = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			control.Controls.Add(Calendar);
			return control;
		}
	}
}

namespace DevExpress.Web.Bootstrap.Internal {
	using System;
	using System.Globalization;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Web;
	using DevExpress.Web.Internal;

	/// <summary>The fast-navigation panel of a month view: the twelve months of the view's year and the ten years of its decade (with one year of each neighbouring decade).</summary>
	public partial class BSCalendarFastNav : ASPxInternalWebControl {
		const int MonthsPerRow = 4, YearsPerRow = 4;
		public BSCalendarFastNav(CalendarViewInfo viewInfo) { ViewInfo = viewInfo; }
		protected CalendarViewInfo ViewInfo { get; private set; }
		protected BootstrapCalendar Calendar { get { return (BootstrapCalendar)ViewInfo.Calendar; } }
		protected WebControl MonthArea { get; set; }
		protected WebControl YearArea { get; set; }
		protected override bool HasRootTag() { return true; }
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
		protected override void ClearControlFields() {
			MonthArea = null;
			YearArea = null;
		}
		protected override void CreateControlHierarchy() {
			DateTime visible = ViewInfo.VisibleDate;
			MonthArea = CreateArea("m");
			for(int month = 1; month <= 12; month++)
				AddItem(MonthArea, month - 1, MonthsPerRow, CultureInfo.CurrentCulture.DateTimeFormat.GetAbbreviatedMonthName(month), false);
			YearArea = CreateArea("y");
			int decadeStart = visible.Year - visible.Year % 10;
			for(int i = -1; i <= 10; i++) {
				int year = decadeStart + i;
				if(year < DateTime.MinValue.Year || year > DateTime.MaxValue.Year) continue;
				AddItem(YearArea, i + 1, YearsPerRow, year.ToString(CultureInfo.CurrentCulture), i < 0 || i > 9);
			}
		}
		WebControl CreateArea(string id) {
			Table area = new Table();
			area.ID = id + (Calendar.IsMultiView() ? ViewInfo.GetIDPostfix() : string.Empty);
			Controls.Add(area);
			return area;
		}
		void AddItem(WebControl area, int index, int perRow, string text, bool isOtherPeriod) {
			Table table = (Table)area;
			if(index % perRow == 0) table.Rows.Add(new TableRow());
			TableCell cell = new TableCell();
			cell.Text = Calendar.HtmlEncode(text);
			RenderUtils.AppendDefaultDXClassName(cell, isOtherPeriod
				? Calendar.CssClasses.GetCalendarFastNavItemOtherPeriodCssClass()
				: Calendar.CssClasses.GetCalendarFastNavItemCssClass());
			table.Rows[table.Rows.Count - 1].Cells.Add(cell);
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.AppendDefaultDXClassName(this, Calendar.CssClasses.GetCalendarFastNavigationCssClass());
			BootstrapRenderUtils.SetTextAlign(MonthArea, HorizontalAlign.Center);
			BootstrapRenderUtils.SetTextAlign(YearArea, HorizontalAlign.Center);
		}
	}
}

/*
 * Builds the server-side control tree for a Bootstrap-styled calendar: week rows of day cells, a
 * header with a title and navigation buttons, a footer with action buttons, and a time section
 * that hosts a time editor. Each control works in two phases. CreateControlHierarchy adds children
 * and keeps references to them in properties, and PrepareControlHierarchy later sets CSS classes,
 * render elements and text through those references, null-checking the children that are optional.
 * The week row builds a DayData for each date and lets the calendar raise its disabled-date and
 * cell-initialize events before the day cell is made.
 */
using System;
using System.ComponentModel;
using System.Globalization;
using System.Web;
using System.Web.UI;
using System.Web.UI.HtmlControls;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Internal;
using DevExpress.Data;
using DevExpress.Utils.Text.Internal;
using DevExpress.Web;
using DevExpress.Web.Rendering;
namespace DevExpress.Web.Bootstrap {
	#region BSCalendarWeek
	/// <summary>
	/// One table row of seven consecutive days starting at StartDate, preceded by a week-number
	/// cell when the calendar shows week numbers.
	/// </summary>
	public class BSCalendarWeek : InternalTableRow {
		protected internal const int DayCount = 7;
		/// <summary>
		/// Index of the last day in a week, 6.
		/// </summary>
		protected internal const int MaxDayIndex = DayCount - 1;
		public BSCalendarWeek(CalendarViewInfo viewInfo, DateTime startDate, int number) {
			ViewInfo = viewInfo;
			StartDate = startDate;
			Number = number;
		}
		protected CalendarViewInfo ViewInfo { get; private set; }
		protected DateTime StartDate { get; private set; }
		protected int Number { get; private set; }
		protected BootstrapCalendar Calendar { get { return (BootstrapCalendar)ViewInfo.Calendar; } }
		protected TableCell WeekNumberCell { get; set; }
		protected LiteralControl WeekNumberTextControl { get; set; }
		/// <summary>
		/// The week-number cell wraps a small element around a literal; the literal stays empty
		/// here and gets its text in PrepareControlHierarchy through WeekNumberTextControl.
		/// </summary>
		protected override void CreateControlHierarchy() {
			if(Calendar.ShowWeekNumbers) {
				WeekNumberCell = RenderUtils.CreateTableCell();
				Cells.Add(WeekNumberCell);
				WebControl wc = RenderUtils.CreateWebControl(HtmlTextWriterTag.Small);
				WeekNumberCell.Controls.Add(wc);
				WeekNumberTextControl = RenderUtils.CreateLiteralControl();
				wc.Controls.Add(WeekNumberTextControl);
			}
			CreateDayCells();
		}
		/// <summary>
		/// Walks the seven days from StartDate, adding one day cell per date in order.
		/// </summary>
		protected virtual void CreateDayCells() {
			DateTime date = StartDate;
			bool isOtherMonth = false;
			for(int i = 0; i < DayCount; i++) {
				DayData dayData = new DayData(ViewInfo, date, isOtherMonth);
				// The disabled-date and cell-initialize events are raised only for days that
				// DayData marks as displayed; hidden days still get a cell so the row keeps seven
				// columns.
				if(dayData.IsDisplayed) {
					Calendar.RaiseCustomDisabledDate(dayData);
					Calendar.RaiseDayCellInitialize(dayData);
				}
				Cells.Add(new BSCalendarDayCell(dayData));
				// AddDays past DateTime.MaxValue would throw, so once the last representable day
				// is reached the date stops advancing and later cells are flagged as other-month.
				// Example: with StartDate two days before MaxValue.Date, cells 0 to 2 get real
				// dates, and cells 3 to 6 repeat the last date with isOtherMonth true.
				if(date < DateTime.MaxValue.Date)
					date = date.AddDays(1);
				else
					isOtherMonth = true;
			}
		}
		protected override void PrepareControlHierarchy() {
			Bootstrap.Internal.BootstrapRenderUtils.SetTextAlign(this, HorizontalAlign.Center);
			// The nav-bar render element is applied only in Bootstrap 3 mode; centering applies in
			// every mode.
			if(Bootstrap.Internal.BootstrapRenderUtils.BootstrapMode == BootstrapMode.Bootstrap3) {
				Bootstrap.Internal.BootstrapRenderUtils.SetRenderElement(this, Bootstrap.Internal.BootstrapRenderElement.NavBarNav);
			}
			if(WeekNumberCell != null) {
				RenderUtils.AppendDefaultDXClassName(WeekNumberCell, Calendar.CssClasses.GetCalendarWeekNumberCssClass()); 
				Bootstrap.Internal.BootstrapRenderUtils.SetTextAlign(WeekNumberCell, HorizontalAlign.Right);
				// Pads one-digit week numbers to two characters, so 7 becomes "07" while 12 stays
				// "12".
				WeekNumberTextControl.Text = (Number < 10 ? "0" : "") + Number.ToString();
			}
		}
	}
	/// <summary>
	/// A filler row whose seven cells all use DateTime.MaxValue and are flagged other-month; unlike
	/// the base row it raises no calendar events for them.
	/// </summary>
	public class BSEmptyCalendarWeek : BSCalendarWeek {
		public BSEmptyCalendarWeek(CalendarViewInfo viewInfo, int number) : base(viewInfo, DateTime.MaxValue, number) { }
		protected override void CreateDayCells() {
			for(int dayOffset = 0; dayOffset < DayCount; dayOffset++) {
				DayData dayData = new DayData(ViewInfo, StartDate, true);
				Cells.Add(new BSCalendarDayCell(dayData));
			}
		}
	}
	public class BSCalendarDayCell : CalendarDayCell {
		internal BSCalendarDayCell(DayData dayData) : base(dayData) { }
		public BSCalendarDayCell(CalendarViewInfo viewInfo, DateTime date)
			: base(viewInfo, date) {
		}
		protected BootstrapCalendar Calendar { get { return (BootstrapCalendar)base.Calendar; } }
		/// <summary>
		/// When the base cell added no children, a hyperlink is added so the cell still has a link
		/// to prepare and render.
		/// </summary>
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			if(Controls.Count < 1) {
				HyperLink = CreateHyperlink();
				Controls.Add(HyperLink);
			}
		}
		protected override InternalHyperLink CreateHyperlink() {
			return RenderUtils.CreateHyperLink(true, true);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			if(HyperLink != null) {
				// An empty link gets a non-breaking space as its content.
				if(string.IsNullOrEmpty(HyperLink.Text))
					HyperLink.Text = "&nbsp;";
			}
			// Classes stack: every cell gets the day class, then either the other-month class or
			// the weekend and today classes, and the disabled and out-of-range classes can be
			// added on top of either branch.
			RenderUtils.AppendDefaultDXClassName(this, Calendar.CssClasses.GetCalendarDayCssClass());
			if(IsOtherMonthDay) {
				RenderUtils.AppendDefaultDXClassName(this, Calendar.CssClasses.GetCalendarDayOtherMonthCssClass());
			}
			else {
				if(IsWeekend && Calendar.HighlightWeekends)
					RenderUtils.AppendDefaultDXClassName(this, Calendar.CssClasses.GetCalendarDayWeekEndCssClass());
				// Today is found with GetActualTodayDate and compared by date only, and it is
				// highlighted only when HighlightToday is on.
				if(DateTime.Date == GetActualTodayDate() && Calendar.HighlightToday)
					RenderUtils.AppendDefaultDXClassName(this, Calendar.CssClasses.GetCalendarTodayCssClass());
			}
			// A day counts as disabled if it is in the calendar's disabled dates or if IsDisabled
			// is set for the cell.
			if(Calendar.IsInDisabledDates(DateTime) || IsDisabled)
				RenderUtils.AppendDefaultDXClassName(this, Calendar.CssClasses.GetCalendarDayDisabledCssClass());
			if(!Calendar.IsDateInRange(DateTime))
				RenderUtils.AppendDefaultDXClassName(this, Calendar.CssClasses.GetCalendarDayOutOfRangeCssClass());
		}
		/// <summary>
		/// Overridden with an empty body, so no merged style is applied to the cell; its look comes
		/// only from the CSS classes appended in PrepareControlHierarchy.
		/// </summary>
		protected override void ApplyMergedStyle() {
		}
	}
	#endregion
	/// <summary>
	/// The header div of one calendar view, holding the month title and, on the first row, the
	/// navigation buttons.
	/// </summary>
	public class BSCalendarHeader : ASPxInternalWebControl {
		const string TitleButtonId = "TC";
		public BSCalendarHeader(CalendarViewInfo viewInfo) {
			ViewInfo = viewInfo;
		}
		protected CalendarViewInfo ViewInfo { get; private set; }
		protected BootstrapCalendar Calendar { get { return (BootstrapCalendar)ViewInfo.Calendar; } }
		protected WebControl PrevYearButton { get; set; }
		protected WebControl PrevMonthButton { get; set; }	
		protected WebControl HeaderTitleButton { get; set; } 
		protected WebControl NextYearButton { get; set; }	 
		protected WebControl NextMonthButton { get; set; }	 
		protected WebControl PrevPeriodButton { get; set; }
		protected WebControl NextPeriodButton { get; set; }
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		/// <summary>
		/// Drops references to children from an earlier build so PrepareControlHierarchy only
		/// touches controls from the current one.
		/// </summary>
		protected override void ClearControlFields() {
			base.ClearControlFields();
			PrevYearButton = null;
			PrevMonthButton = null;
			HeaderTitleButton = null;
			NextYearButton = null;
			NextMonthButton = null;
			PrevPeriodButton = null;
			NextPeriodButton = null;
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			// The title shows the view's visible date in the current culture's year-month pattern
			// and uses an empty icon class, so the button has text only.
			HeaderTitleButton = CreateHeaderButton(TitleButtonId, ViewInfo.VisibleDate.ToString(CultureInfo.CurrentCulture.DateTimeFormat.YearMonthPattern), "");
			Controls.Add(HeaderTitleButton);
			// Only views on the first row get navigation buttons; lower rows show just the title.
			if(ViewInfo.Row == 0) {
				CreateNavigationButtons();
			}
		}
		/// <summary>
		/// AddAt(0) prepends and Add appends, so after the month, period and year steps the order
		/// is prev year, prev period, prev month, title, next month, next period, next year. A
		/// month or year button that is hidden in this column is replaced by an empty placeholder,
		/// while a hidden period button is left out.
		/// </summary>
		void CreateNavigationButtons() {
			if(Calendar.EnableMonthNavigation) {
				PrevMonthButton = CreateHeaderNavigationButton(ASPxCalendar.PrevMonthCellIdSufix, "", Calendar.CssClasses.GetIconCssClassForRender("IconPrevMonth"), -1);
				Controls.AddAt(0, PrevMonthButton != null ? PrevMonthButton : new BSCalendarHeaderButtonControl("&nbsp;", "", false));
				NextMonthButton = CreateHeaderNavigationButton(ASPxCalendar.NextMonthCellIdSufix, "", Calendar.CssClasses.GetIconCssClassForRender("IconNextMonth"), +1);
				Controls.Add(NextMonthButton != null ? NextMonthButton : new BSCalendarHeaderButtonControl("&nbsp;", "", false));
			}
			// Period buttons are created only when fast navigation is enabled and shown as a
			// drop-down.
			bool usePeriodNavDropDown = Calendar.IsFastNavEnabled() && Calendar.FastNavProperties.DisplayMode == FastNavigationDisplayMode.DropDown;
			if(Calendar.FastNavProperties.EnablePeriodNavigation) {
				if(usePeriodNavDropDown) {
					PrevPeriodButton = CreateHeaderNavigationButton(ASPxCalendar.PrevTimePeriodCellIdSufix, "", Calendar.CssClasses.GetIconCssClassForRender("IconFastNavPrevPeriod"), -1);
					if(PrevPeriodButton != null) {
						Controls.AddAt(0, PrevPeriodButton);
					}
					NextPeriodButton = CreateHeaderNavigationButton(ASPxCalendar.NextTimePeriodCellIdSufix, "", Calendar.CssClasses.GetIconCssClassForRender("IconFastNavNextPeriod"), +1);
					if(NextPeriodButton != null) {
						Controls.Add(NextPeriodButton);
					}
				}
			}
			if(Calendar.EnableYearNavigation) {
				// Year navigation moves by 12 months in either direction.
				PrevYearButton = CreateHeaderNavigationButton(ASPxCalendar.PrevYearCellIdSufix, "", Calendar.CssClasses.GetIconCssClassForRender("IconPrevYear"), -12);
				Controls.AddAt(0, PrevYearButton != null ? PrevYearButton : new BSCalendarHeaderButtonControl("&nbsp;", "", false));
				NextYearButton = CreateHeaderNavigationButton(ASPxCalendar.NextYearCellIdSufix, "", Calendar.CssClasses.GetIconCssClassForRender("IconNextYear"), +12);
				Controls.Add(NextYearButton != null ? NextYearButton : new BSCalendarHeaderButtonControl("&nbsp;", "", false));
			}
		}
		/// <summary>
		/// Only the sign of offset matters here. Column 0 gets the backward buttons and the last
		/// column the forward ones, and when adaptivity switches to a single month at some width,
		/// both edge columns get both directions. Example: with 3 columns and no adaptivity, column
		/// 0 gets prev, column 2 gets next, and column 1 gets null.
		/// </summary>
		WebControl CreateHeaderNavigationButton(string buttonId, string text, string iconCssClass, int offset) {
			bool switchedToSingleView = Calendar.SettingsAdaptivity.SwitchToSingleMonthAtWindowInnerWidth > 0;
			bool visible = (ViewInfo.Column == 0 && (offset < 0 || switchedToSingleView)) ||
						   (ViewInfo.Column == Calendar.Columns - 1 && (offset > 0 || switchedToSingleView));
			if(!visible)
				return null;
			return CreateHeaderButton(buttonId, text, iconCssClass);
		}
		BSCalendarHeaderButtonControl CreateHeaderButton(string buttonId, string text, string iconCssClass) {
			BSCalendarHeaderButtonControl button = new BSCalendarHeaderButtonControl(text, iconCssClass, Calendar.IsAccessibilityCompliantRender());
			// In multi-view mode the view's ID postfix is appended, so buttons in different views
			// get distinct IDs.
			button.ID = buttonId + (Calendar.IsMultiView() ? ViewInfo.GetIDPostfix() : string.Empty);
			return button;
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			Bootstrap.Internal.BootstrapRenderUtils.SetRenderElement(this, Bootstrap.Internal.BootstrapRenderElement.PanelHeading, Bootstrap.Internal.BootstrapRenderElement.ButtonGroup);
			RenderUtils.AppendDefaultDXClassName(this, Calendar.CssClasses.GetCalendarHeaderCssClass());
			if(HeaderTitleButton != null) {
				RenderUtils.AppendDefaultDXClassName(HeaderTitleButton, "dxbs-month-title");
				// In accessible rendering the title is marked as a button that opens a popup,
				// starting collapsed.
				if(Calendar.IsAccessibilityCompliantRender()) {
					RenderUtils.SetStringAttribute(HeaderTitleButton, "role", "button");
					RenderUtils.SetStringAttribute(HeaderTitleButton, "aria-haspopup", "true");
					RenderUtils.SetStringAttribute(HeaderTitleButton, "aria-expanded", "false");
				}
			}
			// Period buttons are rendered in the hidden state.
			if(PrevPeriodButton != null) {
				Bootstrap.Internal.BootstrapRenderUtils.SetRenderState(PrevPeriodButton, Bootstrap.Internal.BootstrapRenderState.Hidden);
			}
			if(NextPeriodButton != null) {
				Bootstrap.Internal.BootstrapRenderUtils.SetRenderState(NextPeriodButton, Bootstrap.Internal.BootstrapRenderState.Hidden);
			}
		}
	}
	/// <summary>
	/// A span rendered as a Bootstrap button, holding an optional literal text and an optional
	/// icon.
	/// </summary>
	public class BSCalendarHeaderButtonControl : ASPxInternalWebControl {
		public BSCalendarHeaderButtonControl(string text, string iconCssClass, bool isAccessibilityEnabled) {
			Text = text;
			IconCssClass = iconCssClass;
			IsAccessibilityEnabled = isAccessibilityEnabled;
		}
		protected bool IsAccessibilityEnabled { get; private set; }
		protected string Text { get; private set; }
		protected string IconCssClass { get; private set; }
		protected LiteralControl TextControl { get; private set; }
		protected WebControl ImageControl { get; private set; }
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Span; }
		}
		protected override bool HasRootTag() {
			return true;
		}
		protected override void ClearControlFields() {
			TextControl = null;
			ImageControl = null;
		}
		/// <summary>
		/// Each child is created only when its value is non-empty, so title buttons hold text only,
		/// navigation buttons an icon only, and placeholders a non-breaking space only.
		/// </summary>
		protected override void CreateControlHierarchy() {
			if(!String.IsNullOrEmpty(Text)) {
				TextControl = new LiteralControl();
				Controls.Add(TextControl);
			}
			if(!String.IsNullOrEmpty(IconCssClass)) {
				ImageControl = Bootstrap.Internal.BootstrapRenderUtils.CreateIconControl();
				Controls.Add(ImageControl);
			}
		}
		protected override void PrepareControlHierarchy() {
			// The render element and the literal's text are applied here, after creation, using
			// the values stored by the constructor.
			Bootstrap.Internal.BootstrapRenderUtils.SetRenderElement(this, Bootstrap.Internal.BootstrapRenderElement.Button, BootstrapRenderOption.Default, false);
			if(TextControl != null) {
				TextControl.Text = Text;
			}
			if(ImageControl != null) {
				Bootstrap.Internal.BootstrapRenderUtils.PrepareIconControl(ImageControl, IconCssClass, IsAccessibilityEnabled, false);
			}
		}
	}
	/// <summary>
	/// The footer div with Today, Clear and, when a time section is shown, OK and Cancel buttons.
	/// </summary>
	public class BSCalendarFooter : ASPxInternalWebControl {
		/// <summary>
		/// Child IDs of the four footer buttons.
		/// </summary>
		const string TodayButtonID = "BT";
		const string ClearButtonID = "BC";
		const string OkButtonID = "BO";
		const string CancelButtonID = "BCN";
		public BSCalendarFooter(BootstrapCalendar calendar) {
			Calendar = calendar;
		}
		protected BootstrapCalendar Calendar { get; private set; }
		/// <summary>
		/// False when there is no time-section owner, which keeps CreateTimeSectionButtons from
		/// dereferencing a missing owner.
		/// </summary>
		protected bool ShowTimeSection {
			get { return Calendar.TimeSectionOwner != null && Calendar.TimeSectionOwner.ShowTimeSection; }
		}
		protected WebControl TodayButton { get; set; }
		protected LiteralControl TodayButtonLiteral { get; set; }
		protected WebControl ClearButton { get; set; }
		protected LiteralControl ClearButtonLiteral { get; set; }
		protected WebControl OkButton { get; set; }
		protected LiteralControl OkButtonLiteral { get; set; }
		protected WebControl CancelButton { get; set; }
		protected LiteralControl CancelButtonLiteral { get; set; }
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		/// <summary>
		/// Each enabled button is a span with a literal child; the literal's text is set later in
		/// PrepareControlHierarchy.
		/// </summary>
		protected override void CreateControlHierarchy() {
			if(Calendar.ShowTodayButton) {
				this.TodayButton = Bootstrap.Internal.BootstrapRenderUtils.CreateButtonControl(HtmlTextWriterTag.Span, BootstrapRenderOption.Default, BootstrapSizing.Normal);
				this.TodayButton.ID = TodayButtonID;
				Controls.Add(this.TodayButton);
				TodayButtonLiteral = DevExpress.Web.Internal.RenderUtils.CreateLiteralControl();
				TodayButton.Controls.Add(TodayButtonLiteral);
			}
			if(Calendar.ShowClearButton) {
				this.ClearButton = Bootstrap.Internal.BootstrapRenderUtils.CreateButtonControl(HtmlTextWriterTag.Span, BootstrapRenderOption.Default, BootstrapSizing.Normal);
				this.ClearButton.ID = ClearButtonID;
				Controls.Add(this.ClearButton);
				ClearButtonLiteral = DevExpress.Web.Internal.RenderUtils.CreateLiteralControl();
				this.ClearButton.Controls.Add(ClearButtonLiteral);
			}
			if(ShowTimeSection)
				CreateTimeSectionButtons();
		}
		protected void CreateTimeSectionButtons() {
			// OK and Cancel appear only if the time-section owner asks for them, after any Today
			// and Clear buttons.
			if(Calendar.TimeSectionOwner.ShowOkButton) {
				OkButton = Bootstrap.Internal.BootstrapRenderUtils.CreateButtonControl(HtmlTextWriterTag.Span, BootstrapRenderOption.Default, BootstrapSizing.Normal);
				OkButton.ID = OkButtonID;
				Controls.Add(OkButton);
				OkButtonLiteral = DevExpress.Web.Internal.RenderUtils.CreateLiteralControl();
				OkButton.Controls.Add(OkButtonLiteral);
			}
			if(Calendar.TimeSectionOwner.ShowCancelButton) {
				CancelButton = Bootstrap.Internal.BootstrapRenderUtils.CreateButtonControl(HtmlTextWriterTag.Span, BootstrapRenderOption.Default, BootstrapSizing.Normal);
				CancelButton.ID = CancelButtonID;
				Controls.Add(CancelButton);
				CancelButtonLiteral = DevExpress.Web.Internal.RenderUtils.CreateLiteralControl();
				CancelButton.Controls.Add(CancelButtonLiteral);
			}
		}
		/// <summary>
		/// Button captions are HTML-encoded before they are set, and each existing button gets the
		/// shared calendar button class.
		/// </summary>
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			Bootstrap.Internal.BootstrapRenderUtils.SetRenderElement(this, Bootstrap.Internal.BootstrapRenderElement.ButtonToolbar);
			Bootstrap.Internal.BootstrapRenderUtils.SetRenderElement(this, Bootstrap.Internal.BootstrapRenderElement.PanelFooter);
			RenderUtils.AppendDefaultDXClassName(this, Calendar.CssClasses.GetCalendarFooterCssClass());
			if(TodayButton != null) {
				RenderUtils.AppendDefaultDXClassName(TodayButton, Calendar.CssClasses.GetCalendarButtonCssClass());
				TodayButtonLiteral.Text = Calendar.HtmlEncode(Calendar.TodayButtonText);
			}
			if(ClearButton != null) {
				RenderUtils.AppendDefaultDXClassName(ClearButton, Calendar.CssClasses.GetCalendarButtonCssClass());
				ClearButtonLiteral.Text = Calendar.HtmlEncode(Calendar.ClearButtonText);
			}
			if(OkButton != null) {
				RenderUtils.AppendDefaultDXClassName(OkButton, Calendar.CssClasses.GetCalendarButtonCssClass());
				OkButtonLiteral.Text = Calendar.HtmlEncode(Calendar.TimeSectionOwner.OkButtonText);
			}
			if(CancelButton != null) {
				RenderUtils.AppendDefaultDXClassName(CancelButton, Calendar.CssClasses.GetCalendarButtonCssClass());
				CancelButtonLiteral.Text = Calendar.HtmlEncode(Calendar.TimeSectionOwner.CancelButtonText);
			}
		}
	}
	/// <summary>
	/// A panel holding a time editor for the calendar's time-section owner.
	/// </summary>
	public class BSCalendarTimeSection : ASPxInternalWebControl {
		public BSCalendarTimeSection(BootstrapCalendar calendar) {
			Calendar = calendar;
		}
		protected BootstrapCalendar Calendar { get; private set; }
		/// <summary>
		/// Null when the owner is not a BootstrapDateEdit; the date-edit CSS classes are then
		/// skipped.
		/// </summary>
		protected BootstrapDateEdit DateEdit {
			get { return Calendar.TimeSectionOwner as BootstrapDateEdit; }
		}
		protected WebControl TimeEditContainer { get; set; }
		protected BootstrapTimeEdit TimeEdit { get; set; }
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		/// <summary>
		/// A new BootstrapTimeEdit is created on each build and placed inside a div that becomes
		/// the panel body.
		/// </summary>
		protected override void CreateControlHierarchy() {
			TimeEditContainer = RenderUtils.CreateWebControl(HtmlTextWriterTag.Div);
			TimeEdit = new BootstrapTimeEdit();
			TimeEditContainer.Controls.Add(TimeEdit);
			Controls.Add(TimeEditContainer);
		}
		protected override void PrepareControlHierarchy() {
			if(DateEdit != null) {
				RenderUtils.AppendDefaultDXClassName(this, DateEdit.CssClasses.GetDateEditTimeSectionCssClass());
			}
			Bootstrap.Internal.BootstrapRenderUtils.SetRenderElement(this, Bootstrap.Internal.BootstrapRenderElement.Panel, BootstrapRenderOption.Default, false);
			Bootstrap.Internal.BootstrapRenderUtils.SetRenderElement(TimeEditContainer, Bootstrap.Internal.BootstrapRenderElement.PanelBody);
			PrepareTimeEdit();
		}
		/// <summary>
		/// Gives the editor the ID "TE", copies the calendar's read-only state, links it to the
		/// calendar's skin, styles and images, assigns the owner's time-edit properties, and wires
		/// the owner's key-down and lost-focus client scripts.
		/// </summary>
		void PrepareTimeEdit() {
			TimeEdit.ID = "TE";
			TimeEdit.ReadOnly = Calendar.ReadOnly;
			TimeEdit.Properties.ParentSkinOwner = Calendar;
			TimeEdit.Properties.ParentStyles = Calendar.RenderStyles;
			TimeEdit.Properties.ParentImages = Calendar.RenderImages;
			TimeEdit.Properties.Assign(Calendar.TimeSectionOwner.TimeEditProperties);
			TimeEdit.ClientSideEvents.KeyDown = Calendar.TimeSectionOwner.TimeEditKeyDownScript;
			TimeEdit.ClientSideEvents.LostFocus = Calendar.TimeSectionOwner.TimeEditLostFocusScript;
			if(DateEdit != null) {
				// The date edit's time-section CSS classes are assigned first, then the TimeEdit
				// class is replaced by the date edit's own TimeEdit class.
				TimeEdit.CssClasses.Assign(DateEdit.TimeSectionProperties.TimeEditProperties.CssClasses); 
				TimeEdit.CssClasses.TimeEdit = DateEdit.CssClasses.TimeEdit;
			}
		}
	}
}

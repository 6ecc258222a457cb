// Stand-in for the web-controls library's calendar, date editor and time editor: their settings, the calendar's month views (week rows, day cells, ISO-8601 week numbers) and the date editor's time section, written from fragment 053's callers.
namespace DevExpress.Web {
	using System;
	using System.Globalization;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using DevExpress.Utils;
	using DevExpress.Web.Internal;

	public partial class CalendarFastNavProperties {
		/// <summary>Whether the header shows buttons that move the fast-navigation panel a period back and forth.</summary>
		public bool EnablePeriodNavigation { get { return GetBoolProperty("EnablePeriodNavigation", true); } set { SetBoolProperty("EnablePeriodNavigation", true, value); } }
	}

	/// <summary>When a calendar shows a single month instead of several: below a window width (0: never).</summary>
	public partial class CalendarAdaptivitySettings {
		protected virtual int DefaultSwitchToSingleMonthAtWindowInnerWidth { get { return 0; } }
		public virtual int SwitchToSingleMonthAtWindowInnerWidth {
			get { return GetIntProperty("SwitchToSingleMonthAtWindowInnerWidth", DefaultSwitchToSingleMonthAtWindowInnerWidth); }
			set { SetIntProperty("SwitchToSingleMonthAtWindowInnerWidth", DefaultSwitchToSingleMonthAtWindowInnerWidth, value); }
		}
	}

	/// <summary>The calendar's settings: its range, what it shows and highlights, its styles and images.</summary>
	public partial class CalendarProperties {
		readonly CalendarElementStyle dayHeaderStyle = new CalendarElementStyle(), weekNumberStyle = new CalendarElementStyle(), dayStyle = new CalendarElementStyle(),
			daySelectedStyle = new CalendarElementStyle(), dayOtherMonthStyle = new CalendarElementStyle(), dayWeekendStyle = new CalendarElementStyle(),
			dayOutOfRangeStyle = new CalendarElementStyle(), dayDisabledStyle = new CalendarElementStyle(), todayStyle = new CalendarElementStyle(),
			fastNavItemAreaStyle = new CalendarElementStyle(), fastNavMonthAreaStyle = new CalendarElementStyle(), fastNavYearAreaStyle = new CalendarElementStyle();
		readonly CalendarHeaderFooterStyle headerStyle = new CalendarHeaderFooterStyle(), footerStyle = new CalendarHeaderFooterStyle(),
			fastNavFooterStyle = new CalendarHeaderFooterStyle(), fastNavHeaderStyle = new CalendarHeaderFooterStyle();
		readonly CalendarFastNavItemStyle fastNavItemStyle = new CalendarFastNavItemStyle(), fastNavItemOtherPeriodStyle = new CalendarFastNavItemStyle(),
			fastNavMonthStyle = new CalendarFastNavItemStyle(), fastNavYearStyle = new CalendarFastNavItemStyle();
		readonly CalendarFastNavStyle fastNavStyle = new CalendarFastNavStyle();
		readonly EditButtonStyle buttonStyle = new EditButtonStyle();
		readonly Paddings monthGridPaddings = new Paddings();
		readonly ImagePropertiesEx prevYearImage = new ImagePropertiesEx(), prevMonthImage = new ImagePropertiesEx(), nextYearImage = new ImagePropertiesEx(), nextMonthImage = new ImagePropertiesEx();
		readonly ImageProperties fastNavPrevPeriodImage = new ImageProperties(), fastNavNextPeriodImage = new ImageProperties(), fastNavPrevYearImage = new ImageProperties(),
			fastNavNextYearImage = new ImageProperties(), fastNavHeaderBackElementImage = new ImageProperties(), fastNavHeaderBackElementRtlImage = new ImageProperties(),
			loadingPanelImage = new ImageProperties();
		readonly LoadingDivStyle loadingDivStyle = new LoadingDivStyle();
		readonly LoadingPanelStyle loadingPanelStyle = new LoadingPanelStyle();
		readonly DateTimeCollection disabledDates = new DateTimeCollection();
		CalendarAdaptivitySettings settingsAdaptivity;

		/// <summary>The first and last dates a user may pick; DateTime.MinValue (the default) sets no limit.</summary>
		public DateTime MinDate { get { return GetObjectProperty("MinDate", DateTime.MinValue); } set { SetObjectProperty("MinDate", DateTime.MinValue, value); } }
		public DateTime MaxDate { get { return GetObjectProperty("MaxDate", DateTime.MinValue); } set { SetObjectProperty("MaxDate", DateTime.MinValue, value); } }
		public bool HighlightWeekends { get { return GetBoolProperty("HighlightWeekends", true); } set { SetBoolProperty("HighlightWeekends", true, value); } }
		public bool HighlightToday { get { return GetBoolProperty("HighlightToday", true); } set { SetBoolProperty("HighlightToday", true, value); } }
		public bool ShowDayHeaders { get { return GetBoolProperty("ShowDayHeaders", true); } set { SetBoolProperty("ShowDayHeaders", true, value); } }
		public bool ShowHeader { get { return GetBoolProperty("ShowHeader", true); } set { SetBoolProperty("ShowHeader", true, value); } }
		public bool ShowTodayButton { get { return GetBoolProperty("ShowTodayButton", true); } set { SetBoolProperty("ShowTodayButton", true, value); } }
		public bool ShowWeekNumbers { get { return GetBoolProperty("ShowWeekNumbers", true); } set { SetBoolProperty("ShowWeekNumbers", true, value); } }
		public bool ShowShadow { get { return GetBoolProperty("ShowShadow", true); } set { SetBoolProperty("ShowShadow", true, value); } }
		public bool EnableMonthNavigation { get { return GetBoolProperty("EnableMonthNavigation", true); } set { SetBoolProperty("EnableMonthNavigation", true, value); } }
		public bool EnableYearNavigation { get { return GetBoolProperty("EnableYearNavigation", true); } set { SetBoolProperty("EnableYearNavigation", true, value); } }
		public string TodayButtonText { get { return GetStringProperty("TodayButtonText", string.Empty); } set { SetStringProperty("TodayButtonText", string.Empty, value); } }
		/// <summary>The day a week row starts with; Default takes the current culture's first day.</summary>
		public FirstDayOfWeek FirstDayOfWeek { get { return GetEnumProperty("FirstDayOfWeek", FirstDayOfWeek.Default); } set { SetEnumProperty("FirstDayOfWeek", FirstDayOfWeek.Default, value); } }
		public DayNameFormat DayNameFormat { get { return GetEnumProperty("DayNameFormat", DayNameFormat.Short); } set { SetEnumProperty("DayNameFormat", DayNameFormat.Short, value); } }
		/// <summary>Dates the user cannot pick.</summary>
		public DateTimeCollection DisabledDates { get { return disabledDates; } }
		public CalendarAdaptivitySettings SettingsAdaptivity { get { return settingsAdaptivity ?? (settingsAdaptivity = CreateCalendarAdaptivitySettings()); } }
		protected virtual CalendarAdaptivitySettings CreateCalendarAdaptivitySettings() { return new CalendarAdaptivitySettings(this); }

		public CalendarElementStyle DayHeaderStyle { get { return dayHeaderStyle; } }
		public CalendarElementStyle WeekNumberStyle { get { return weekNumberStyle; } }
		public CalendarElementStyle DayStyle { get { return dayStyle; } }
		public CalendarElementStyle DaySelectedStyle { get { return daySelectedStyle; } }
		public CalendarElementStyle DayOtherMonthStyle { get { return dayOtherMonthStyle; } }
		public CalendarElementStyle DayWeekendStyle { get { return dayWeekendStyle; } }
		public CalendarElementStyle DayOutOfRangeStyle { get { return dayOutOfRangeStyle; } }
		public CalendarElementStyle DayDisabledStyle { get { return dayDisabledStyle; } }
		public CalendarElementStyle TodayStyle { get { return todayStyle; } }
		public EditButtonStyle ButtonStyle { get { return buttonStyle; } }
		public CalendarHeaderFooterStyle HeaderStyle { get { return headerStyle; } }
		public CalendarHeaderFooterStyle FooterStyle { get { return footerStyle; } }
		public CalendarFastNavStyle FastNavStyle { get { return fastNavStyle; } }
		public CalendarElementStyle FastNavItemAreaStyle { get { return fastNavItemAreaStyle; } }
		public CalendarElementStyle FastNavMonthAreaStyle { get { return fastNavMonthAreaStyle; } }
		public CalendarElementStyle FastNavYearAreaStyle { get { return fastNavYearAreaStyle; } }
		public CalendarFastNavItemStyle FastNavItemStyle { get { return fastNavItemStyle; } }
		public CalendarFastNavItemStyle FastNavItemOtherPeriodStyle { get { return fastNavItemOtherPeriodStyle; } }
		public CalendarFastNavItemStyle FastNavMonthStyle { get { return fastNavMonthStyle; } }
		public CalendarFastNavItemStyle FastNavYearStyle { get { return fastNavYearStyle; } }
		public CalendarHeaderFooterStyle FastNavFooterStyle { get { return fastNavFooterStyle; } }
		public CalendarHeaderFooterStyle FastNavHeaderStyle { get { return fastNavHeaderStyle; } }
		public Paddings MonthGridPaddings { get { return monthGridPaddings; } }
		public ImagePropertiesEx PrevYearImage { get { return prevYearImage; } }
		public ImagePropertiesEx PrevMonthImage { get { return prevMonthImage; } }
		public ImagePropertiesEx NextYearImage { get { return nextYearImage; } }
		public ImagePropertiesEx NextMonthImage { get { return nextMonthImage; } }
		public ImageProperties FastNavPrevPeriodImage { get { return fastNavPrevPeriodImage; } }
		public ImageProperties FastNavNextPeriodImage { get { return fastNavNextPeriodImage; } }
		public ImageProperties FastNavPrevYearImage { get { return fastNavPrevYearImage; } }
		public ImageProperties FastNavNextYearImage { get { return fastNavNextYearImage; } }
		public ImageProperties FastNavHeaderBackElementImage { get { return fastNavHeaderBackElementImage; } }
		public ImageProperties FastNavHeaderBackElementRtlImage { get { return fastNavHeaderBackElementRtlImage; } }
		public ImageProperties LoadingPanelImage { get { return loadingPanelImage; } }
		public LoadingDivStyle LoadingDivStyle { get { return loadingDivStyle; } }
		public LoadingPanelStyle LoadingPanelStyle { get { return loadingPanelStyle; } }

		/// <summary>Copies the settings, the fast-navigation and adaptivity settings and the disabled dates of another calendar's settings.</summary>
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			CalendarProperties src = source as CalendarProperties;
			if(src == null || src == this) return;
			FastNavProperties.Assign(src.FastNavProperties);
			SettingsAdaptivity.Assign(src.SettingsAdaptivity);
			DisabledDates.Clear();
			DisabledDates.AddRange(src.DisabledDates);
		}
	}

	/// <summary>The date editor's drop-down calendar settings: a calendar's settings owned by the editor's settings.</summary>
	public partial class DateEditCalendarProperties { }

	/// <summary>A month calendar: the month views, their navigation, the selectable range and the ISO-8601 week numbers.</summary>
	public partial class ASPxCalendar {
		public const string PrevYearCellIdSufix = "PYC", PrevMonthCellIdSufix = "PMC", NextMonthCellIdSufix = "NMC", NextYearCellIdSufix = "NYC",
			PrevTimePeriodCellIdSufix = "PPC", NextTimePeriodCellIdSufix = "NPC";
		static readonly object EventCustomDisabledDate = new object(), EventDayCellInitialize = new object();
		SettingsLoadingPanel settingsLoadingPanel;
		StylesBase renderStyles;
		ImagesBase renderImages;

		/// <summary>A calendar that is a part of another control (a date editor's drop-down).</summary>
		public ASPxCalendar(ASPxWebControl ownerControl) : this() { OwnerControl = ownerControl; }
		protected ASPxWebControl OwnerControl { get; private set; }

		public DateTime MinDate { get { return Properties.MinDate; } set { Properties.MinDate = value; } }
		public DateTime MaxDate { get { return Properties.MaxDate; } set { Properties.MaxDate = value; } }
		public bool HighlightWeekends { get { return Properties.HighlightWeekends; } set { Properties.HighlightWeekends = value; } }
		public bool HighlightToday { get { return Properties.HighlightToday; } set { Properties.HighlightToday = value; } }
		public bool ShowClearButton { get { return Properties.ShowClearButton; } set { Properties.ShowClearButton = value; } }
		public bool ShowDayHeaders { get { return Properties.ShowDayHeaders; } set { Properties.ShowDayHeaders = value; } }
		public bool ShowHeader { get { return Properties.ShowHeader; } set { Properties.ShowHeader = value; } }
		public bool ShowTodayButton { get { return Properties.ShowTodayButton; } set { Properties.ShowTodayButton = value; } }
		public bool ShowWeekNumbers { get { return Properties.ShowWeekNumbers; } set { Properties.ShowWeekNumbers = value; } }
		public bool ShowShadow { get { return Properties.ShowShadow; } set { Properties.ShowShadow = value; } }
		public bool EnableMonthNavigation { get { return Properties.EnableMonthNavigation; } set { Properties.EnableMonthNavigation = value; } }
		public bool EnableYearNavigation { get { return Properties.EnableYearNavigation; } set { Properties.EnableYearNavigation = value; } }
		public FirstDayOfWeek FirstDayOfWeek { get { return Properties.FirstDayOfWeek; } set { Properties.FirstDayOfWeek = value; } }
		public DayNameFormat DayNameFormat { get { return Properties.DayNameFormat; } set { Properties.DayNameFormat = value; } }
		public DateTimeCollection DisabledDates { get { return Properties.DisabledDates; } }
		/// <summary>The buttons' texts: the ones set, else "Today" and "Clear".</summary>
		public string TodayButtonText { get { return string.IsNullOrEmpty(Properties.TodayButtonText) ? "Today" : Properties.TodayButtonText; } set { Properties.TodayButtonText = value; } }
		public string ClearButtonText { get { return string.IsNullOrEmpty(Properties.ClearButtonText) ? "Clear" : Properties.ClearButtonText; } set { Properties.ClearButtonText = value; } }
		public bool ReadOnly { get { return GetBoolProperty("ReadOnly", false); } set { SetBoolProperty("ReadOnly", false, value); } }
		public DefaultBoolean RenderIFrameForPopupElements { get { return (DefaultBoolean)GetEnumProperty("RenderIFrameForPopupElements", DefaultBoolean.Default); } set { SetEnumProperty("RenderIFrameForPopupElements", DefaultBoolean.Default, value); } }
		public CalendarFastNavProperties FastNavProperties { get { return Properties.FastNavProperties; } }
		public CalendarAdaptivitySettings SettingsAdaptivity { get { return Properties.SettingsAdaptivity; } }
		public SettingsLoadingPanel SettingsLoadingPanel { get { return settingsLoadingPanel ?? (settingsLoadingPanel = new SettingsLoadingPanel(this)); } }

		public CalendarElementStyle DayHeaderStyle { get { return Properties.DayHeaderStyle; } }
		public CalendarElementStyle WeekNumberStyle { get { return Properties.WeekNumberStyle; } }
		public CalendarElementStyle DayStyle { get { return Properties.DayStyle; } }
		public CalendarElementStyle DaySelectedStyle { get { return Properties.DaySelectedStyle; } }
		public CalendarElementStyle DayOtherMonthStyle { get { return Properties.DayOtherMonthStyle; } }
		public CalendarElementStyle DayWeekendStyle { get { return Properties.DayWeekendStyle; } }
		public CalendarElementStyle DayOutOfRangeStyle { get { return Properties.DayOutOfRangeStyle; } }
		public CalendarElementStyle DayDisabledStyle { get { return Properties.DayDisabledStyle; } }
		public CalendarElementStyle TodayStyle { get { return Properties.TodayStyle; } }
		public EditButtonStyle ButtonStyle { get { return Properties.ButtonStyle; } }
		public CalendarHeaderFooterStyle HeaderStyle { get { return Properties.HeaderStyle; } }
		public CalendarHeaderFooterStyle FooterStyle { get { return Properties.FooterStyle; } }
		public CalendarFastNavStyle FastNavStyle { get { return Properties.FastNavStyle; } }
		public CalendarElementStyle FastNavItemAreaStyle { get { return Properties.FastNavItemAreaStyle; } }
		public CalendarElementStyle FastNavMonthAreaStyle { get { return Properties.FastNavMonthAreaStyle; } }
		public CalendarElementStyle FastNavYearAreaStyle { get { return Properties.FastNavYearAreaStyle; } }
		public CalendarFastNavItemStyle FastNavItemStyle { get { return Properties.FastNavItemStyle; } }
		public CalendarFastNavItemStyle FastNavItemOtherPeriodStyle { get { return Properties.FastNavItemOtherPeriodStyle; } }
		public CalendarFastNavItemStyle FastNavMonthStyle { get { return Properties.FastNavMonthStyle; } }
		public CalendarFastNavItemStyle FastNavYearStyle { get { return Properties.FastNavYearStyle; } }
		public CalendarHeaderFooterStyle FastNavFooterStyle { get { return Properties.FastNavFooterStyle; } }
		public CalendarHeaderFooterStyle FastNavHeaderStyle { get { return Properties.FastNavHeaderStyle; } }
		public Paddings MonthGridPaddings { get { return Properties.MonthGridPaddings; } }
		public ImagePropertiesEx PrevYearImage { get { return Properties.PrevYearImage; } }
		public ImagePropertiesEx PrevMonthImage { get { return Properties.PrevMonthImage; } }
		public ImagePropertiesEx NextYearImage { get { return Properties.NextYearImage; } }
		public ImagePropertiesEx NextMonthImage { get { return Properties.NextMonthImage; } }
		public ImageProperties FastNavPrevPeriodImage { get { return Properties.FastNavPrevPeriodImage; } }
		public ImageProperties FastNavNextPeriodImage { get { return Properties.FastNavNextPeriodImage; } }
		public ImageProperties FastNavPrevYearImage { get { return Properties.FastNavPrevYearImage; } }
		public ImageProperties FastNavNextYearImage { get { return Properties.FastNavNextYearImage; } }
		public ImageProperties FastNavHeaderBackElementImage { get { return Properties.FastNavHeaderBackElementImage; } }
		public ImageProperties FastNavHeaderBackElementRtlImage { get { return Properties.FastNavHeaderBackElementRtlImage; } }
		public ImageProperties LoadingPanelImage { get { return Properties.LoadingPanelImage; } }
		public LoadingDivStyle LoadingDivStyle { get { return Properties.LoadingDivStyle; } }
		public LoadingPanelStyle LoadingPanelStyle { get { return Properties.LoadingPanelStyle; } }

		/// <summary>The styles and images the calendar's parts draw with: those of the control it is drawn in, else its own (made on first use).</summary>
		protected internal StylesBase RenderStyles { get { return ParentStyles ?? (renderStyles ?? (renderStyles = new StylesBase(this))); } }
		protected internal ImagesBase RenderImages { get { return ParentImages ?? (renderImages ?? (renderImages = new ImagesBase(this))); } }
		/// <summary>The date editor whose time section the calendar's footer shows (none for a stand-alone calendar).</summary>
		protected internal ICalendarTimeSectionOwner TimeSectionOwner { get; set; }
		/// <summary>The settings an owner (a date editor) copies its calendar settings into.</summary>
		protected internal CalendarProperties SharedProperties { get { return Properties; } }

		/// <summary>The caption as drawn: the text with a colon when the caption settings ask for one.</summary>
		public string GetActualCaption() {
			string caption = Properties.Caption;
			if(string.IsNullOrEmpty(caption) || !Properties.CaptionSettingsInternal.ShowColonInternal || caption.EndsWith(":")) return caption;
			return caption + ":";
		}
		/// <summary>More than one month shown (Columns x Rows views).</summary>
		public bool IsMultiView() { return Columns * Rows > 1; }
		public bool IsFastNavEnabled() { return FastNavProperties.Enabled; }
		public bool IsInDisabledDates(DateTime date) { return DisabledDates.Contains(date.Date); }
		/// <summary>Whether the date lies within MinDate..MaxDate (an unset limit does not count).</summary>
		public bool IsDateInRange(DateTime date) {
			DateTime day = date.Date;
			if(MinDate != DateTime.MinValue && day < MinDate.Date) return false;
			if(MaxDate != DateTime.MinValue && day > MaxDate.Date) return false;
			return true;
		}
		public DayOfWeek GetFirstDayOfWeek() {
			if(FirstDayOfWeek == FirstDayOfWeek.Default) return CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek;
			return (DayOfWeek)(int)FirstDayOfWeek;
		}
		/// <summary>The ISO-8601 week of the date: weeks start on Monday, and week 1 is the one that holds the year's first Thursday
		/// (so 29 Dec 2014 is in week 1 of 2015, and 1 Jan 2016 in week 53 of 2015).</summary>
		public int GetISO8601WeekOfYear(DateTime date) {
			int dayFromMonday = ((int)date.DayOfWeek + 6) % 7;
			DateTime thursday = date.Date.AddDays(3 - dayFromMonday);
			return (thursday.DayOfYear - 1) / 7 + 1;
		}

		/// <summary>Raised for each shown day: a handler may disable the day.</summary>
		public event EventHandler<CalendarCustomDisabledDateEventArgs> CustomDisabledDate { add { Events.AddHandler(EventCustomDisabledDate, value); } remove { Events.RemoveHandler(EventCustomDisabledDate, value); } }
		/// <summary>Raised for each shown day before its cell is drawn.</summary>
		public event EventHandler<CalendarDayCellInitializeEventArgs> DayCellInitialize { add { Events.AddHandler(EventDayCellInitialize, value); } remove { Events.RemoveHandler(EventDayCellInitialize, value); } }
		/// <summary>A day is disabled when it is one of DisabledDates or a CustomDisabledDate handler says so.</summary>
		protected internal void RaiseCustomDisabledDate(DayData dayData) {
			CalendarCustomDisabledDateEventArgs args = new CalendarCustomDisabledDateEventArgs(dayData.Date, dayData.IsDisabled || IsInDisabledDates(dayData.Date));
			EventHandler<CalendarCustomDisabledDateEventArgs> handler = (EventHandler<CalendarCustomDisabledDateEventArgs>)Events[EventCustomDisabledDate];
			if(handler != null) handler(this, args);
			dayData.IsDisabled = args.IsDisabled;
		}
		protected internal void RaiseDayCellInitialize(DayData dayData) {
			EventHandler<CalendarDayCellInitializeEventArgs> handler = (EventHandler<CalendarDayCellInitializeEventArgs>)Events[EventDayCellInitialize];
			if(handler != null) handler(this, new CalendarDayCellInitializeEventArgs(dayData));
		}

		protected bool IsScriptEnabled() { return !DesignMode; }
		/// <summary>The calendar shows a loading panel while a callback (month navigation) runs.</summary>
		protected virtual bool HasLoadingPanel() { return IsCallBacksEnabled(); }
		protected virtual bool HasLoadingDiv() { return HasLoadingPanel(); }
		/// <summary>The popup helpers the fast-navigation panel's client code builds on.</summary>
		protected void RegisterPopupUtilsScripts() { RegisterIncludeScript(typeof(ASPxWebControl), "DevExpress.Web.Scripts.PopupUtils.js"); }
	}

	/// <summary>The day a CustomDisabledDate handler may disable.</summary>
	public class CalendarCustomDisabledDateEventArgs : EventArgs {
		public CalendarCustomDisabledDateEventArgs(DateTime date, bool isDisabled) { Date = date; IsDisabled = isDisabled; }
		public DateTime Date { get; private set; }
		public bool IsDisabled { get; set; }
	}
	/// <summary>The day whose cell is about to be drawn.</summary>
	public class CalendarDayCellInitializeEventArgs : EventArgs {
		public CalendarDayCellInitializeEventArgs(DayData dayData) { Date = dayData.Date; IsOtherMonthDay = dayData.IsOtherMonthDay; IsWeekend = dayData.IsWeekend; IsDisabled = dayData.IsDisabled; }
		public DateTime Date { get; private set; }
		public bool IsOtherMonthDay { get; private set; }
		public bool IsWeekend { get; private set; }
		public bool IsDisabled { get; private set; }
	}

	/// <summary>One month view of a calendar: its place (row, column) among the calendar's views and the month it shows.</summary>
	public partial class CalendarViewInfo {
		public CalendarViewInfo(ASPxCalendar calendar, int row, int column) { Calendar = calendar; Row = row; Column = column; }
		public ASPxCalendar Calendar { get; private set; }
		public int Row { get; private set; }
		public int Column { get; private set; }
		/// <summary>The first day of the month this view shows: the calendar's visible month, moved by the view's index.</summary>
		public DateTime VisibleDate {
			get {
				DateTime first = new DateTime(Calendar.VisibleDate.Year, Calendar.VisibleDate.Month, 1);
				int offset = Row * Math.Max(Calendar.Columns, 1) + Column;
				return offset <= (DateTime.MaxValue.Year - first.Year) * 12 + (12 - first.Month) ? first.AddMonths(offset) : new DateTime(DateTime.MaxValue.Year, 12, 1);
			}
		}
		/// <summary>What makes the ids of this view's elements unique among the calendar's views.</summary>
		public string GetIDPostfix() { return "_" + Row + "_" + Column; }
		/// <summary>The first date of the view's grid: the month's first day, back to the calendar's first day of the week.</summary>
		public DateTime GetStartDate() {
			DateTime first = VisibleDate;
			int back = ((int)first.DayOfWeek - (int)Calendar.GetFirstDayOfWeek() + 7) % 7;
			return (first - DateTime.MinValue).Days < back ? DateTime.MinValue : first.AddDays(-back);
		}
	}

	/// <summary>A day of a month view: whether it belongs to the view's month, is a weekend day, is disabled.</summary>
	public partial class DayData {
		readonly bool beyondCalendar;
		/// <summary>isOtherMonth marks a filler cell past the calendar's last date; such a day is not displayed.</summary>
		public DayData(CalendarViewInfo viewInfo, DateTime date, bool isOtherMonth) {
			ViewInfo = viewInfo;
			Date = date.Date;
			beyondCalendar = isOtherMonth;
		}
		public CalendarViewInfo ViewInfo { get; private set; }
		public DateTime Date { get; private set; }
		public bool IsDisplayed { get { return !beyondCalendar; } }
		public bool IsOtherMonthDay {
			get {
				DateTime month = ViewInfo.VisibleDate;
				return beyondCalendar || Date.Year != month.Year || Date.Month != month.Month;
			}
		}
		public bool IsWeekend { get { return Date.DayOfWeek == DayOfWeek.Saturday || Date.DayOfWeek == DayOfWeek.Sunday; } }
		public bool IsDisabled { get; set; }
	}

	/// <summary>The table of a month view: CreateControlHierarchy fills its rows, PrepareControlHierarchy styles them before it is drawn.</summary>
	public partial class CalendarViewTable : Table {
		public CalendarViewTable(CalendarViewInfo viewInfo) { ViewInfo = viewInfo; }
		protected CalendarViewInfo ViewInfo { get; private set; }
		protected ASPxCalendar Calendar { get { return ViewInfo.Calendar; } }
		protected override void CreateChildControls() { CreateControlHierarchy(); }
		protected override void Render(HtmlTextWriter writer) {
			EnsureChildControls();
			PrepareControlHierarchy();
			base.Render(writer);
		}
	}

	/// <summary>A day's cell: a link with the day's number, styled by the calendar's day styles.</summary>
	public partial class CalendarDayCell : TableCell {
		public CalendarDayCell(DayData dayData) { DayData = dayData; }
		public CalendarDayCell(CalendarViewInfo viewInfo, System.DateTime date) : this(new DayData(viewInfo, date, false)) { }
		protected DayData DayData { get; private set; }
		protected ASPxCalendar Calendar { get { return DayData.ViewInfo.Calendar; } }
		protected InternalHyperLink HyperLink { get; set; }
		protected System.DateTime DateTime { get { return DayData.Date; } }
		protected bool IsOtherMonthDay { get { return DayData.IsOtherMonthDay; } }
		protected bool IsWeekend { get { return DayData.IsWeekend; } }
		protected bool IsDisabled { get { return DayData.IsDisabled; } }
		protected System.DateTime GetActualTodayDate() { return Calendar.GetActualTodayDate(); }
		protected override void CreateChildControls() { CreateControlHierarchy(); }
		protected override void Render(HtmlTextWriter writer) {
			EnsureChildControls();
			PrepareControlHierarchy();
			base.Render(writer);
		}
		/// <summary>A shown day gets a link; days past the calendar's last date stay empty.</summary>
		protected virtual void CreateControlHierarchy() {
			if(!DayData.IsDisplayed) return;
			HyperLink = CreateHyperlink();
			Controls.Add(HyperLink);
		}
		protected virtual InternalHyperLink CreateHyperlink() { return new InternalHyperLink(); }
		protected virtual void PrepareControlHierarchy() {
			if(HyperLink != null && DayData.IsDisplayed) HyperLink.Text = DateTime.Day.ToString(CultureInfo.CurrentCulture);
			ApplyMergedStyle();
		}
		/// <summary>The day style, then the weekend, other-month, today and disabled styles over it where the day is one.</summary>
		protected virtual void ApplyMergedStyle() {
			ControlStyle.CopyFrom(Calendar.DayStyle);
			if(IsWeekend && Calendar.HighlightWeekends) ControlStyle.CopyFrom(Calendar.DayWeekendStyle);
			if(IsOtherMonthDay) ControlStyle.CopyFrom(Calendar.DayOtherMonthStyle);
			if(DateTime == GetActualTodayDate() && Calendar.HighlightToday) ControlStyle.CopyFrom(Calendar.TodayStyle);
			if(!Calendar.IsDateInRange(DateTime)) ControlStyle.CopyFrom(Calendar.DayOutOfRangeStyle);
			if(IsDisabled || Calendar.IsInDisabledDates(DateTime)) ControlStyle.CopyFrom(Calendar.DayDisabledStyle);
		}
	}

	/// <summary>The date editor: its settings hold the drop-down calendar's settings and the time section's.</summary>
	public partial class ASPxDateEdit : ICalendarTimeSectionOwner {
		SettingsLoadingPanel settingsLoadingPanel;
		protected override EditPropertiesBase CreateProperties() { return new DateEditProperties(this); }
		protected DateEditProperties DateEditProperties { get { return (DateEditProperties)Properties; } }
		public DateEditTimeSectionProperties TimeSectionProperties { get { return DateEditProperties.TimeSectionProperties; } }
		public MaskHintStyle MaskHintStyle { get { return DateEditProperties.MaskHintStyle; } }
		/// <summary>The id of another date editor whose drop-down calendar this one shares (empty: its own).</summary>
		public string PopupCalendarOwnerID { get { return GetStringProperty("PopupCalendarOwnerID", string.Empty); } set { SetStringProperty("PopupCalendarOwnerID", string.Empty, value); } }
		public SettingsLoadingPanel SettingsLoadingPanel { get { return settingsLoadingPanel ?? (settingsLoadingPanel = new SettingsLoadingPanel(this)); } }
		protected virtual bool HasLoadingPanel() { return IsCallBacksEnabled(); }
		protected virtual bool HasLoadingDiv() { return HasLoadingPanel(); }
		/// <summary>Copies the editor's calendar settings into the settings of the calendar it drops down.</summary>
		protected void ApplySharedPropertiesToCalendar(CalendarProperties calendarProperties) {
			if(calendarProperties != null) calendarProperties.Assign(CalendarProperties);
		}
		/// <summary>After the editor's parts are made, its drop-down calendar gets the editor's calendar settings and shows its time section.</summary>
		protected override void CreateChildControls() {
			base.CreateChildControls();
			ASPxCalendar calendar = GetCalendar();
			if(calendar == null) return;
			calendar.TimeSectionOwner = this;
			if(Value is DateTime) {
				calendar.SelectedDate = Date;
				calendar.VisibleDate = Date;
			}
		}
		bool ICalendarTimeSectionOwner.ShowTimeSection { get { return TimeSectionProperties.Visible; } }
		bool ICalendarTimeSectionOwner.ShowOkButton { get { return TimeSectionProperties.ShowOkButton; } }
		bool ICalendarTimeSectionOwner.ShowCancelButton { get { return TimeSectionProperties.ShowCancelButton; } }
		string ICalendarTimeSectionOwner.OkButtonText { get { return string.IsNullOrEmpty(TimeSectionProperties.OkButtonText) ? "OK" : TimeSectionProperties.OkButtonText; } }
		string ICalendarTimeSectionOwner.CancelButtonText { get { return string.IsNullOrEmpty(TimeSectionProperties.CancelButtonText) ? "Cancel" : TimeSectionProperties.CancelButtonText; } }
		TimeEditProperties ICalendarTimeSectionOwner.TimeEditProperties { get { return TimeSectionProperties.TimeEditProperties; } }
		/// <summary>The time editor's client handlers pass its keys and its leaving to this editor's client object.</summary>
		string ICalendarTimeSectionOwner.TimeEditKeyDownScript { get { return "function(s, e) { " + GetClientInstanceName() + ".OnTimeEditKeyDown(s, e); }"; } }
		string ICalendarTimeSectionOwner.TimeEditLostFocusScript { get { return "function(s, e) { " + GetClientInstanceName() + ".OnTimeEditLostFocus(s, e); }"; } }
	}

	public partial class DateEditProperties {
		DateEditTimeSectionProperties timeSectionProperties;
		public DateEditTimeSectionProperties TimeSectionProperties { get { return timeSectionProperties ?? (timeSectionProperties = CreateTimeSectionProperties()); } }
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			DateEditProperties src = source as DateEditProperties;
			if(src == null || src == this) return;
			CalendarProperties.Assign(src.CalendarProperties);
			TimeSectionProperties.Assign(src.TimeSectionProperties);
		}
	}

	/// <summary>The date editor's time section: whether it shows, its clock and buttons, and its time editor's settings.</summary>
	public partial class DateEditTimeSectionProperties {
		DateEditTimeEditProperties timeEditProperties;
		readonly ImageProperties clockFaceImage = new ImageProperties(), hourHandImage = new ImageProperties(), minuteHandImage = new ImageProperties(), secondHandImage = new ImageProperties();
		readonly DateEditTimeSectionCellStyle timeEditCellStyle = new DateEditTimeSectionCellStyle(), clockCellStyle = new DateEditTimeSectionCellStyle();
		public DateEditTimeEditProperties TimeEditProperties { get { return timeEditProperties ?? (timeEditProperties = CreateTimeEditProperties()); } }
		public bool Visible { get { return GetBoolProperty("Visible", false); } set { SetBoolProperty("Visible", false, value); } }
		public bool Adaptive { get { return GetBoolProperty("Adaptive", false); } set { SetBoolProperty("Adaptive", false, value); } }
		public bool ShowHourHand { get { return GetBoolProperty("ShowHourHand", true); } set { SetBoolProperty("ShowHourHand", true, value); } }
		public bool ShowMinuteHand { get { return GetBoolProperty("ShowMinuteHand", true); } set { SetBoolProperty("ShowMinuteHand", true, value); } }
		public bool ShowSecondHand { get { return GetBoolProperty("ShowSecondHand", true); } set { SetBoolProperty("ShowSecondHand", true, value); } }
		public bool ShowOkButton { get { return GetBoolProperty("ShowOkButton", true); } set { SetBoolProperty("ShowOkButton", true, value); } }
		public bool ShowCancelButton { get { return GetBoolProperty("ShowCancelButton", true); } set { SetBoolProperty("ShowCancelButton", true, value); } }
		public string OkButtonText { get { return GetStringProperty("OkButtonText", string.Empty); } set { SetStringProperty("OkButtonText", string.Empty, value); } }
		public string CancelButtonText { get { return GetStringProperty("CancelButtonText", string.Empty); } set { SetStringProperty("CancelButtonText", string.Empty, value); } }
		public ImageProperties ClockFaceImage { get { return clockFaceImage; } }
		public ImageProperties HourHandImage { get { return hourHandImage; } }
		public ImageProperties MinuteHandImage { get { return minuteHandImage; } }
		public ImageProperties SecondHandImage { get { return secondHandImage; } }
		public DateEditTimeSectionCellStyle TimeEditCellStyle { get { return timeEditCellStyle; } }
		public DateEditTimeSectionCellStyle ClockCellStyle { get { return clockCellStyle; } }
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			DateEditTimeSectionProperties src = source as DateEditTimeSectionProperties;
			if(src == null || src == this) return;
			TimeEditProperties.Assign(src.TimeEditProperties);
		}
	}

	public partial class DateEditTimeEditProperties {
		public DateEditTimeEditProperties() { }
	}

	/// <summary>The time editor's settings: its spin buttons and their styles, and the styles and images it takes from the control it is a part of.</summary>
	public partial class TimeEditProperties {
		SpinButtons spinButtons;
		readonly SpinButtonStyle incrementButtonStyle = new SpinButtonStyle(), decrementButtonStyle = new SpinButtonStyle();
		public SpinButtons SpinButtons { get { return spinButtons ?? (spinButtons = CreateSpinButtons()); } }
		public SpinButtonStyle IncrementButtonStyle { get { return incrementButtonStyle; } }
		public SpinButtonStyle DecrementButtonStyle { get { return decrementButtonStyle; } }
		public ISkinOwner ParentSkinOwner { get; set; }
		public StylesBase ParentStyles { get; set; }
		public ImagesBase ParentImages { get; set; }
		/// <summary>A time value as a time (the current culture's short time) unless a display format is set.</summary>
		public override string GetDisplayText(object value) {
			if(value is DateTime && string.IsNullOrEmpty(DisplayFormatString)) return ((DateTime)value).ToString("t", CultureInfo.CurrentCulture);
			return base.GetDisplayText(value);
		}
		public override void Assign(PropertiesBase source) {
			base.Assign(source);
			TimeEditProperties src = source as TimeEditProperties;
			if(src == null || src == this) return;
			SpinButtons.Assign(src.SpinButtons);
		}
	}

	/// <summary>The time editor: a spin editor whose settings are time-editor settings.</summary>
	public partial class ASPxTimeEdit {
		protected override EditPropertiesBase CreateProperties() { return new TimeEditProperties(this); }
		TimeEditProperties TimeEditProperties { get { return (TimeEditProperties)Properties; } }
		public SpinButtons SpinButtons { get { return TimeEditProperties.SpinButtons; } }
		protected internal override SpinButtons SpinButtonsInternal { get { return TimeEditProperties.SpinButtons; } }
		public new SpinButtonStyle IncrementButtonStyle { get { return TimeEditProperties.IncrementButtonStyle; } }
		public new SpinButtonStyle DecrementButtonStyle { get { return TimeEditProperties.DecrementButtonStyle; } }
		public new TimeEditClientSideEvents ClientSideEvents { get { return (TimeEditClientSideEvents)ClientSideEventsInternal; } }
		protected override ClientSideEventsBase CreateClientSideEvents() { return new TimeEditClientSideEvents(this); }
	}
	/// <summary>The time editor's client-side events, by name.</summary>
	public class TimeEditClientSideEvents : ButtonEditClientSideEvents {
		public TimeEditClientSideEvents(IPropertiesOwner owner) : base(owner) { }
		public string KeyDown { get { return this["KeyDown"]; } set { this["KeyDown"] = value; } }
		public string LostFocus { get { return this["LostFocus"]; } set { this["LostFocus"] = value; } }
	}

	/// <summary>A table row of a control's own rendering: CreateControlHierarchy makes its cells, PrepareControlHierarchy styles them before it is drawn.</summary>
	public partial class InternalTableRow {
		protected override void CreateChildControls() { CreateControlHierarchy(); }
		protected override void Render(HtmlTextWriter writer) {
			EnsureChildControls();
			PrepareControlHierarchy();
			base.Render(writer);
		}
	}
}

namespace DevExpress.Web.Internal {
	using System;
	using System.Globalization;
	using System.Web.UI.WebControls;

	/// <summary>An editor (the date editor) whose time section a calendar's footer shows: the section's buttons and its time editor.</summary>
	public interface ICalendarTimeSectionOwner {
		bool ShowTimeSection { get; }
		bool ShowOkButton { get; }
		bool ShowCancelButton { get; }
		string OkButtonText { get; }
		string CancelButtonText { get; }
		TimeEditProperties TimeEditProperties { get; }
		string TimeEditKeyDownScript { get; }
		string TimeEditLostFocusScript { get; }
	}

	public static partial class CommonUtils {
		/// <summary>A day's name in the current culture, as long as the format asks.</summary>
		public static string GetDayName(DayOfWeek day, DayNameFormat format) {
			DateTimeFormatInfo info = CultureInfo.CurrentCulture.DateTimeFormat;
			string fullName = info.GetDayName(day);
			switch(format) {
				case DayNameFormat.Full: return fullName;
				case DayNameFormat.FirstLetter: return fullName.Substring(0, Math.Min(1, fullName.Length));
				case DayNameFormat.FirstTwoLetters: return fullName.Substring(0, Math.Min(2, fullName.Length));
				case DayNameFormat.Shortest: return info.GetShortestDayName(day);
				default: return info.GetAbbreviatedDayName(day);
			}
		}
	}
}

/*
 * Maps the Bootstrap calendar's public CSS-class properties onto class-name slots held by
 * BootstrapEditorCssClassesBase, and supplies the subset of those classes the client side needs.
 * Each property getter and setter forwards to a base member, so reading or writing a property here
 * uses the same stored value the base class uses. When the client dictionary is built,
 * PopulateClientCssClasses takes the render-ready class of each day state. Depending on the owning
 * BootstrapCalendar's settings, it also adds the weekend, today and fast-navigation classes.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	/// <summary>
	/// Holds no state of its own: every value lives in the base class, and the owner passed to the
	/// constructor decides which optional client entries are produced.
	/// </summary>
	public class BootstrapCalendarCssClasses : BootstrapEditorCssClassesBase {
        public BootstrapCalendarCssClasses(ASPxWebControl control)
            : base(control) {
        }
        /// <summary>
        /// Uses an as-cast, so it is null whenever the owner is not a BootstrapCalendar; every read
        /// in PopulateClientCssClasses therefore checks for null before using it.
        /// </summary>
        protected BootstrapCalendar CalendarControl {
		    get { return OwnerControl as BootstrapCalendar; }
		}

        #region Properties

        /// <summary>
        /// Overrides the root-element class so that it shares storage with the Calendar property:
        /// assigning Control and then reading Calendar returns the same string. DefaultValue("")
        /// tells the designer that an empty string is the unchanged state, so the designer
        /// serializes the value only when it differs from empty.
        /// </summary>
        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's root element."),
        DefaultValue(""), Localizable(false)]
        public override string Control {
            get { return Calendar; }
            set { Calendar = value; }
        }

        /// <summary>
        /// The remaining string properties follow one pattern: the public name drops the Calendar
        /// prefix and forwards both ways to the matching base property, adding no validation or
        /// conversion of its own.
        /// </summary>
        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's button element."),
        DefaultValue(""), Localizable(false)]
		public string Button {
			get { return CalendarButton; }
			set { CalendarButton = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's header element."),
        DefaultValue(""), Localizable(false)]
		public string Header {
			get { return CalendarHeader; }
			set { CalendarHeader = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's grid element."),
        DefaultValue(""), Localizable(false)]
		public string MonthGrid {
			get { return CalendarMonthGrid; }
			set { CalendarMonthGrid = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's footer element."),
        DefaultValue(""), Localizable(false)]
		public string Footer {
			get { return CalendarFooter; }
			set { CalendarFooter = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's fast navigation panel element."),
        DefaultValue(""), Localizable(false)]
		public string FastNavigation {
			get { return CalendarFastNavigation; }
			set { CalendarFastNavigation = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the area that allows a user to return back to the previous mode within the fast navigation area."),
        DefaultValue(""), Localizable(false)]
		public string FastNavHeader {
			get { return CalendarFastNavHeader; }
			set { CalendarFastNavHeader = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the fast navigation area's item."),
        DefaultValue(""), Localizable(false)]
		public string FastNavItem {
			get { return CalendarFastNavItem; }
			set { CalendarFastNavItem = value; }
		}

        /// <summary>
        /// Its render-ready value is sent to the client only when fast navigation is enabled,
        /// together with FastNavItem, as PopulateClientCssClasses shows.
        /// </summary>
        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the fast navigation area's items that belong to the neighboring period."),
        DefaultValue(""), Localizable(false)]
		public string FastNavItemOtherPeriod {
			get { return CalendarFastNavItemOtherPeriod; }
			set { CalendarFastNavItemOtherPeriod = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's day of the week header element."),
        DefaultValue(""), Localizable(false)]
		public string DayHeader {
			get { return CalendarDayHeader; }
			set { CalendarDayHeader = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's day element."),
        DefaultValue(""), Localizable(false)]
		public string Day {
			get { return CalendarDay; }
			set { CalendarDay = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's disabled day element."),
        DefaultValue(""), Localizable(false)]
		public string DayDisabled {
			get { return CalendarDayDisabled; }
			set { CalendarDayDisabled = value; }
		}

        /// <summary>
        /// Stored separately from DayOutOfRange; both reach the client unconditionally, each under
        /// its own key.
        /// </summary>
        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to a calendar day that does not belong to the current month."),
        DefaultValue(""), Localizable(false)]
		public string DayOtherMonth {
			get { return CalendarDayOtherMonth; }
			set { CalendarDayOtherMonth = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to a calendar day that does not belong the active date range."),
        DefaultValue(""), Localizable(false)]
		public string DayOutOfRange {
			get { return CalendarDayOutOfRange; }
			set { CalendarDayOutOfRange = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's selected day element."),
        DefaultValue(""), Localizable(false)]
		public string DaySelected {
			get { return CalendarDaySelected; }
			set { CalendarDaySelected = value; }
		}

        /// <summary>
        /// Always settable, but its value reaches the client only when the owning calendar has
        /// HighlightWeekends set; Today below likewise depends on HighlightToday.
        /// </summary>
        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's weekend day element."), 
		DefaultValue(""), Localizable(false)]
		public string DayWeekEnd {
			get { return CalendarDayWeekEnd; }
			set { CalendarDayWeekEnd = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's current day element."),
        DefaultValue(""), Localizable(false)]
		public string Today {
			get { return CalendarToday; }
			set { CalendarToday = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("Gets or sets the name of a CSS class applied to the Calendar control's week number element."),
        DefaultValue(""), Localizable(false)]
		public string WeekNumber {
			get { return CalendarWeekNumber; }
			set { CalendarWeekNumber = value; }
		}

        /// <summary>
        /// The icon properties are declared without override and read and write through base
        /// explicitly, so they hide the base members of the same name while keeping one shared
        /// stored value; none of them is passed to the client by PopulateClientCssClasses.
        /// </summary>
        [NotifyParentProperty(true), AutoFormatEnable,
        Description("The CSS class of an icon displayed by the Calendar control's Previous Year button."),
        DefaultValue(""), Localizable(false)]
		public string IconPrevYear {
			get { return base.IconPrevYear; }
			set { base.IconPrevYear = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("The CSS class of an icon displayed by the Calendar control's Next Year button."),
        DefaultValue(""), Localizable(false)]
		public string IconNextYear {
			get { return base.IconNextYear; }
			set { base.IconNextYear = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("The CSS class of an icon displayed by the Calendar control's Previous Month button."),
        DefaultValue(""), Localizable(false)]
		public string IconPrevMonth {
			get { return base.IconPrevMonth; }
			set { base.IconPrevMonth = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("The CSS class of an icon displayed by the Calendar control's Next Month button."),
        DefaultValue(""), Localizable(false)]
		public string IconNextMonth {
			get { return base.IconNextMonth; }
			set { base.IconNextMonth = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("The CSS class of an icon displayed by the Calendar control's Previous Period fast navigation panel button."),
        DefaultValue(""), Localizable(false)]
		public string IconFastNavPrevPeriod {
			get { return base.IconFastNavPrevPeriod; }
			set { base.IconFastNavPrevPeriod = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("The CSS class of an icon displayed by the Calendar control's Next Period fast navigation panel button."),
        DefaultValue(""), Localizable(false)]
		public string IconFastNavNextPeriod {
			get { return base.IconFastNavNextPeriod; }
			set { base.IconFastNavNextPeriod = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("The CSS class of an icon displayed by the Calendar control's Previous Year fast navigation popup panel button."),
        DefaultValue(""), Localizable(false)]
		public string IconFastNavPrevYear {
			get { return base.IconFastNavPrevYear; }
			set { base.IconFastNavPrevYear = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("The CSS class of an icon displayed by the Calendar control's Next Year fast navigation panel button."),
        DefaultValue(""), Localizable(false)]
		public string IconFastNavNextYear {
			get { return base.IconFastNavNextYear; }
			set { base.IconFastNavNextYear = value; }
		}

        [NotifyParentProperty(true), AutoFormatEnable,
        Description("The CSS class of an icon displayed by the Calendar control's Back fast navigation panel element."),
        DefaultValue(""), Localizable(false)]
		public string IconFastNavBack {
			get { return base.IconFastNavBack; }
			set { base.IconFastNavBack = value; }
		}

		#endregion

        /// <summary>
        /// Fills the dictionary that carries CSS classes to the client, using short keys rather
        /// than the property names. Dictionary.Add throws ArgumentException on a duplicate key, so
        /// none of these keys may already be present when this runs. The base implementation is not
        /// called here.
        /// </summary>
        protected override void PopulateClientCssClasses(Dictionary<string, string> dictionary) {
            // The five day-state entries are added unconditionally, each taken from its
            // Get...CssClass method rather than the raw property, so the client receives the value
            // those methods compute.
            dictionary.Add("d", GetCalendarDayCssClass());
            dictionary.Add("ddd", GetCalendarDayDisabledCssClass());
            dictionary.Add("da", GetCalendarDayOtherMonthCssClass());
            dictionary.Add("do", GetCalendarDayOutOfRangeCssClass());
            dictionary.Add("ds", GetCalendarDaySelectedCssClass());
            
            // With no BootstrapCalendar owner both conditions fail, so such an instance
            // contributes only the five day-state entries.
            if (CalendarControl != null && CalendarControl.HighlightWeekends)
                dictionary.Add("dw", GetCalendarDayWeekEndCssClass());
            if (CalendarControl != null && CalendarControl.HighlightToday)
                dictionary.Add("dt", GetCalendarTodayCssClass());

            // When IsFastNavEnabled returns true, both fast-navigation entries are added together;
            // otherwise neither is, so the client sees both keys or none. Example: with
            // HighlightWeekends and HighlightToday false and fast navigation on, the method adds
            // seven entries, the five day keys plus fni and fnia.
            if (CalendarControl != null && CalendarControl.IsFastNavEnabled()) {
                dictionary.Add("fni", GetCalendarFastNavItemCssClass());
                dictionary.Add("fnia", GetCalendarFastNavItemOtherPeriodCssClass());
            } 
        }
    }
}

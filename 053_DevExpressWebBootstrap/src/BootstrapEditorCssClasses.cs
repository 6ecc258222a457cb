using DevExpress.Web;

using System;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// Exposes the style class names of each editor part as designer-visible properties. It holds
    /// no state of its own: every property reads and writes the matching member of
    /// BootstrapEditorCssClassesBase, so a value set here is the same value the base class and any
    /// code holding a base-typed reference see.
    /// </summary>
    public class BootstrapEditorCssClasses : BootstrapEditorCssClassesBase {
        /// <summary>
        /// The owning control goes straight to the base constructor unchanged. Any handling of a
        /// null control is left to the base class.
        /// </summary>
        public BootstrapEditorCssClasses(ASPxWebControl control)
            : base(control) {
        }

        #region Bootstrap CSS classes
        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Button Edit control's root element.
        /// </summary>
        [    
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Button Edit control's root element.")]
        public string ButtonEdit {
            // Both accessors forward to the base member rather than to a field here, so the two
            // views of this property can never drift apart. DefaultValue("") tells the designer to
            // leave this property out of the markup while it equals the empty string.
            // Localizable(false) keeps class names out of resource files, so they do not change
            // with culture.
            get { return base.ButtonEdit; }
            // The value is stored exactly as given, with no trimming, splitting or validation.
            // Several class names separated by spaces therefore reach the base storage as a single
            // string.
            set { base.ButtonEdit = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Button Edit's button element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Button Edit's button element.")]
        public string ButtonEditButton {
            // NotifyParentProperty(true) makes a designer change here mark the owning property as
            // changed as well. Without it, the designer could skip persisting the edit on the
            // parent control.
            get { return base.ButtonEditButton; }
            set { base.ButtonEditButton = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Button Edit's Clear button element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Button Edit's Clear button element.")]
        public string ButtonEditClearButton {
            get { return base.ButtonEditClearButton; }
            set { base.ButtonEditClearButton = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Calendar control's root element. 
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Calendar control's root element.")]
        public string Calendar {
            // The calendar members below each style one separate part of the calendar. A class set
            // on one of them is not copied to any other here; whether parts share classes when
            // rendered depends on the base class and the renderer.
            get { return base.Calendar; }
            set { base.Calendar = value; }
        }

        ///<summary>
        ///Gets or sets the name of a CSS class applied to a button displayed within the Calendar control.
        ///</summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to a button displayed within the Calendar control.")]
        public string CalendarButton {
            get { return base.CalendarButton; }
            set { base.CalendarButton = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Calendar control's header element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Calendar control's header element.")]
        public string CalendarHeader {
            get { return base.CalendarHeader; }
            set { base.CalendarHeader = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Calendar control's footer element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Calendar control's footer element.")]
        public string CalendarFooter {
            get { return base.CalendarFooter; }
            set { base.CalendarFooter = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Calendar control's fast navigation panel.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Calendar control's fast navigation panel.")]
        public string CalendarFastNavigation {
            get { return base.CalendarFastNavigation; }
            set { base.CalendarFastNavigation = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Calendar control's area that allows a user to return back to the previous mode within the fast navigation area.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Calendar control's area that allows a user to return back to the previous mode within the fast navigation area.")]
        public string CalendarFastNavHeader {
            get { return base.CalendarFastNavHeader; }
            set { base.CalendarFastNavHeader = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Calendar control's fast navigation area items.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Calendar control's fast navigation area items.")]
        public string CalendarFastNavItem {
            get { return base.CalendarFastNavItem; }
            set { base.CalendarFastNavItem = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Calendar control's fast navigation area items that belong to the neighboring period.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Calendar control's fast navigation area items that belong to the neighboring period.")]
        public string CalendarFastNavItemOtherPeriod {
            get { return base.CalendarFastNavItemOtherPeriod; }
            set { base.CalendarFastNavItemOtherPeriod = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to a calendar grid element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to a calendar grid element.")]
        public string CalendarMonthGrid {
            get { return base.CalendarMonthGrid; }
            set { base.CalendarMonthGrid = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Calendar control's day of the week header element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Calendar control's day of the week header element.")]
        public string CalendarDayHeader {
            get { return base.CalendarDayHeader; }
            set { base.CalendarDayHeader = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to applied to a calendar day element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to applied to a calendar day element.")]
        public string CalendarDay {
            // The day-state members that follow (disabled, other month, out of range, selected,
            // weekend, today) are kept apart from CalendarDay. Clearing one of them never clears
            // CalendarDay or any other member in this class.
            get { return base.CalendarDay; }
            set { base.CalendarDay = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to a disabled calendar day element.
        /// </summary>
        [
       AutoFormatEnable,
       Localizable(false),
       DefaultValue(""),
       NotifyParentProperty(true),
       Description("Gets or sets the name of a CSS class applied to a disabled calendar day element.")]
        public string CalendarDayDisabled {
            get { return base.CalendarDayDisabled; }
            set { base.CalendarDayDisabled = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to a calendar day that does not belong to the current month.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to a calendar day that does not belong to the current month.")]
        public string CalendarDayOtherMonth {
            get { return base.CalendarDayOtherMonth; }
            set { base.CalendarDayOtherMonth = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to a calendar day that does not belong the active date range.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to a calendar day that does not belong the active date range.")]
        public string CalendarDayOutOfRange {
            get { return base.CalendarDayOutOfRange; }
            set { base.CalendarDayOutOfRange = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to a selected calendar day element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to a selected calendar day element.")]
        public string CalendarDaySelected {
            get { return base.CalendarDaySelected; }
            set { base.CalendarDaySelected = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class  applied to a calendar weekend day element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class  applied to a calendar weekend day element.")]
        public string CalendarDayWeekEnd {
            get { return base.CalendarDayWeekEnd; }
            set { base.CalendarDayWeekEnd = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Calendar control's current day element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Calendar control's current day element.")]
        public string CalendarToday {
            get { return base.CalendarToday; }
            set { base.CalendarToday = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the calendar week number element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the calendar week number element.")]
        public string CalendarWeekNumber {
            get { return base.CalendarWeekNumber; }
            set { base.CalendarWeekNumber = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to a Check Box control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to a Check Box control's root element.")]
        public string CheckBox {
            get { return base.CheckBox; }
            set { base.CheckBox = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Radio Button control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Radio Button control's root element.")]
        public string RadioButton {
            get { return base.RadioButton; }
            set { base.RadioButton = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Check Box List control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Check Box List control's root element.")]
        public string CheckBoxList {
            get { return base.CheckBoxList; }
            set { base.CheckBoxList = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Radio Button List control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Radio Button List control's root element.")]
        public string RadioButtonList {
            get { return base.RadioButtonList; }
            set { base.RadioButtonList = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Date Edit control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Date Edit control's root element.")]
        public string DateEdit {
            get { return base.DateEdit; }
            set { base.DateEdit = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied the Date Edit control's time section element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied the Date Edit control's time section element.")]
        public string DateEditTimeSection {
            get { return base.DateEditTimeSection; }
            set { base.DateEditTimeSection = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Dropdown Edit control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Dropdown Edit control's root element.")]
        public string DropDownEdit {
            get { return base.DropDownEdit; }
            set { base.DropDownEdit = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to an editor's drop-down window element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to an editor's drop-down window element.")]
        public string DropDownWindow {
            get { return base.DropDownWindow; }
            set { base.DropDownWindow = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Text Box control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Text Box control's root element.")]
        public string Hyperlink {
            // The name of this property stands as it is. The value goes to base.Hyperlink and to
            // no other member.
            get { return base.Hyperlink; }
            set { base.Hyperlink = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Combo Box control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Combo Box control's root element.")]
        public string ComboBox {
            get { return base.ComboBox; }
            set { base.ComboBox = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the List Box control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the List Box control's root element.")]
        public string ListBox {
            get { return base.ListBox; }
            set { base.ListBox = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the List Box item element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the List Box item element.")]
        public string ListBoxItem {
            get { return base.ListBoxItem; }
            set { base.ListBoxItem = value; }
        }

        /// <summary>
        /// This property carries an empty Description, so the designer shows no help text for it.
        /// The attributes and the pass-through match those on the documented members.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("")]
        public string ListBoxFilter {
            // The value is read from and written to base.ListBoxFilter only.
            get { return base.ListBoxFilter; }
            set { base.ListBoxFilter = value; }
        }

        /// <summary>
        /// This property has an empty Description, like ListBoxFilter. Its value is stored
        /// separately from ListBoxFilter.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("")]
        public string ListBoxFilterEdit {
            // The value is read from and written to base.ListBoxFilterEdit only.
            get { return base.ListBoxFilterEdit; }
            set { base.ListBoxFilterEdit = value; }
        }

        /// <summary>
        /// This property has an empty Description. Its value goes to base.ListBoxSelectAll and to
        /// no other member.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("")]
        public string ListBoxSelectAll {
            get { return base.ListBoxSelectAll; }
            set { base.ListBoxSelectAll = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Memo control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Memo control's root element.")]
        public string Memo {
            get { return base.Memo; }
            set { base.Memo = value; }
        }
        
        /// <summary>
        /// Gets or sets the name of a CSS class applied to an editor's Null Text element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to an editor's Null Text element.")]
        public string NullText {
            // This member styles only the Null Text element. Setting it has no effect on the root
            // class of any editor.
            get { return base.NullText; }
            set { base.NullText = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Progress Bar control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Progress Bar control's root element.")]
        public string ProgressBar {
            get { return base.ProgressBar; }
            set { base.ProgressBar = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Spin Edit control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Spin Edit control's root element.")]
        public string TextBox
        {
            // TextBox and SpinEdit are separate members backed by separate base storage. Setting
            // one leaves the other as it was.
            get { return base.TextBox; }
            set { base.TextBox = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Spin Edit control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Spin Edit control's root element.")]
        public string SpinEdit {
            // The value is read from and written to base.SpinEdit only.
            get { return base.SpinEdit; }
            set { base.SpinEdit = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Tag Box control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Tag Box control's root element.")]
        public string TagBox {
            get { return base.TagBox; }
            set { base.TagBox = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Tag Box control's input element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Tag Box control's input element.")]
        public string TagBoxInput {
            get { return base.TagBoxInput; }
            set { base.TagBoxInput = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Tag Box control's tag element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Tag Box control's tag element.")]
        public string TagBoxTag {
            get { return base.TagBoxTag; }
            set { base.TagBoxTag = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Tag Box control's tag remove button element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Tag Box control's tag remove button element.")]
        public string TagBoxTagRemoveButton {
            get { return base.TagBoxTagRemoveButton; }
            set { base.TagBoxTagRemoveButton = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied the Time Edit control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied the Time Edit control's root element.")]
        public string TimeEdit {
            get { return base.TimeEdit; }
            set { base.TimeEdit = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied the Image control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied the Image control's root element.")]
        public string Image {
            // Image, BinaryImage and the BinaryImage part members are independent of each other. A
            // root class set here is not passed to the inner buttons, panel or progress bar by
            // this class.
            get { return base.Image; }
            set { base.Image = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied the Binary Image control's root element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied the Binary Image control's root element.")]
        public string BinaryImage {
            get { return base.BinaryImage; }
            set { base.BinaryImage = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Binary Image control's button element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Binary Image control's button element.")]
        public string BinaryImageButton {
            get { return base.BinaryImageButton; }
            set { base.BinaryImageButton = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Binary Image control's button panel element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Binary Image control's button panel element.")]
        public string BinaryImageButtonPanel {
            get { return base.BinaryImageButtonPanel; }
            set { base.BinaryImageButtonPanel = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Binary Image control's Delete button element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Binary Image control's Delete button element.")]
        public string BinaryImageDeleteButton {
            get { return base.BinaryImageDeleteButton; }
            set { base.BinaryImageDeleteButton = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Binary Image control's button invoking the Open dialog.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Binary Image control's button invoking the Open dialog.")]
        public string BinaryImageOpenDialogButton {
            get { return base.BinaryImageOpenDialogButton; }
            set { base.BinaryImageOpenDialogButton = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Binary Image control's display text element when its value is empty.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Binary Image control's display text element when its value is empty.")]
        public string BinaryImageEmptyValueText {
            get { return base.BinaryImageEmptyValueText; }
            set { base.BinaryImageEmptyValueText = value; }
        }

        /// <summary>
        /// Gets or sets the name of a CSS class applied to the Binary Image control's progress bar element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("Gets or sets the name of a CSS class applied to the Binary Image control's progress bar element.")]
        public string BinaryImageProgressBar {
            get { return base.BinaryImageProgressBar; }
            // BinaryImageProgressBar is kept apart from ProgressBar, so the standalone progress
            // bar and the one inside the binary image can be styled differently.
            set { base.BinaryImageProgressBar = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Calendar control's Previous Year button.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Calendar control's Previous Year button.")]
        public string IconPrevYear {
            // The Icon members hold the class name of an icon element, not of the button that
            // contains it. The button's own class, such as CalendarButton, is set through a
            // separate member.
            get { return base.IconPrevYear; }
            set { base.IconPrevYear = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Calendar control's Next Year button.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Calendar control's Next Year button.")]
        public string IconNextYear {
            get { return base.IconNextYear; }
            set { base.IconNextYear = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Calendar control's Previous Month button.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Calendar control's Previous Month button.")]
        public string IconPrevMonth {
            get { return base.IconPrevMonth; }
            set { base.IconPrevMonth = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Calendar control's Next Month button.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Calendar control's Next Month button.")]
        public string IconNextMonth {
            get { return base.IconNextMonth; }
            set { base.IconNextMonth = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Calendar control's Previous Period fast navigation panel button.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Calendar control's Previous Period fast navigation panel button.")]
        public string IconFastNavPrevPeriod {
            get { return base.IconFastNavPrevPeriod; }
            set { base.IconFastNavPrevPeriod = value; }
        }

        ///<summary>
        ///The CSS class of an icon displayed by the Calendar control's Next Period fast navigation panel button.
        ///</summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Calendar control's Next Period fast navigation panel button.")]
        public string IconFastNavNextPeriod {
            get { return base.IconFastNavNextPeriod; }
            set { base.IconFastNavNextPeriod = value; }
        }

        /// <summary>
        ///The CSS class of an icon displayed by the Calendar control's Previous Year fast navigation panel button.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Calendar control's Previous Year fast navigation panel button.")]
        public string IconFastNavPrevYear {
            get { return base.IconFastNavPrevYear; }
            set { base.IconFastNavPrevYear = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Calendar control's Next Year fast navigation panel button.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Calendar control's Next Year fast navigation panel button.")]
        public string IconFastNavNextYear {
            get { return base.IconFastNavNextYear; }
            set { base.IconFastNavNextYear = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Calendar control's Back fast navigation panel element.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Calendar control's Back fast navigation panel element.")]
        public string IconFastNavBack {
            get { return base.IconFastNavBack; }
            set { base.IconFastNavBack = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by an editor's ellipsis button.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by an editor's ellipsis button.")]
        public string IconEllipsis {
            // IconEllipsis, IconClearButton and IconDropDownButton each hold one class name for
            // all editors that show that button. No per-editor variant exists in this class.
            get { return base.IconEllipsis; }
            set { base.IconEllipsis = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by an editor's Clear button.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by an editor's Clear button.")]
        public string IconClearButton {
            get { return base.IconClearButton; }
            set { base.IconClearButton = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by an editor's dropdown button.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by an editor's dropdown button.")]
        public string IconDropDownButton {
            get { return base.IconDropDownButton; }
            set { base.IconDropDownButton = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Spin Edit control's increment button. 
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Spin Edit control's increment button.")]
        public string IconIncrement {
            // The increment and decrement icons, normal and large, are four separate values. Each
            // one has to be set on its own, because nothing here derives one from another.
            get { return base.IconIncrement; }
            set { base.IconIncrement = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Spin Edit control's decrement button. 
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Spin Edit control's decrement button.")]
        public string IconDecrement {
            get { return base.IconDecrement; }
            set { base.IconDecrement = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Spin Edit control's large increment button. 
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Spin Edit control's large increment button.")]
        public string IconLargeIncrement {
            get { return base.IconLargeIncrement; }
            set { base.IconLargeIncrement = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Spin Edit control's large decrement button. 
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Spin Edit control's large decrement button.")]
        public string IconLargeDecrement {
            get { return base.IconLargeDecrement; }
            set { base.IconLargeDecrement = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Tag Box control's Remove Tag button.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Tag Box control's Remove Tag button.")]
        public string IconTagRemoveButton {
            // IconTagRemoveButton holds the icon class, while TagBoxTagRemoveButton holds the
            // class of the button itself. The two are stored separately.
            get { return base.IconTagRemoveButton; }
            set { base.IconTagRemoveButton = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Binary Image control's Open Dialog button.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Binary Image control's Open Dialog button.")]
        public string IconBinaryImageOpenDialogButton {
            get { return base.IconBinaryImageOpenDialogButton; }
            set { base.IconBinaryImageOpenDialogButton = value; }
        }

        /// <summary>
        /// The CSS class of an icon displayed by the Binary Image control's Delete button. 
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("The CSS class of an icon displayed by the Binary Image control's Delete button.")]
        public string IconBinaryImageDeleteButton {
            get { return base.IconBinaryImageDeleteButton; }
            set { base.IconBinaryImageDeleteButton = value; }
        }

        /// <summary>
        /// This property has an empty Description. It pairs with IconListBoxShowFilterButton, and
        /// each of the two keeps its own value.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("")]
        public string IconListBoxHideFilterButton {
            // The value is read from and written to base.IconListBoxHideFilterButton only.
            get { return base.IconListBoxHideFilterButton; }
            set { base.IconListBoxHideFilterButton = value; }
        }

        /// <summary>
        /// This property has an empty Description. Its value goes to
        /// base.IconListBoxShowFilterButton only.
        /// </summary>
        [
        AutoFormatEnable,
        Localizable(false),
        DefaultValue(""),
        NotifyParentProperty(true),
        Description("")]
        public string IconListBoxShowFilterButton {
            get { return base.IconListBoxShowFilterButton; }
            set { base.IconListBoxShowFilterButton = value; }
        }
        #endregion
        /// <summary>
        /// Browsable(false) hides this member from the property grid, EditorBrowsable(Never) hides
        /// it from code completion, and DesignerSerializationVisibility.Hidden keeps it out of the
        /// markup the designer writes. It still forwards to the base member, so code can set it and
        /// the value reaches base storage, but the designer never persists it.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string Control {
            // Because this is an override, a call through a base-typed reference also lands here.
            // The value then reaches base.Control unchanged.
            get { return base.Control; }
            set { base.Control = value; }
        }
        /// <summary>
        /// This member has the same three attributes as Control, so it is hidden from the property
        /// grid, from code completion and from designer output.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string Caption {
            // This property has no override modifier, so it hides the base member instead of
            // replacing it. A call through a base-typed reference goes straight to the base member
            // and skips these accessors. Either route ends in the same base storage.
            get { return base.Caption; }
            set { base.Caption = value; }
        }
    }
}

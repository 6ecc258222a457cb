// Stand-in for the library's editor css-class set: the css classes of every editor part, kept by key (compiled into 053 with EditorCssClasses.cs).
namespace DevExpress.Web.Bootstrap {
    public partial class BootstrapEditorCssClassesBase {
        protected internal string ButtonEdit { get { return GetCssClass("ButtonEdit"); } set { SetCssClass("ButtonEdit", value); } }
        protected internal string ButtonEditButton { get { return GetCssClass("ButtonEditButton"); } set { SetCssClass("ButtonEditButton", value); } }
        protected internal string ButtonEditClearButton { get { return GetCssClass("ButtonEditClearButton"); } set { SetCssClass("ButtonEditClearButton", value); } }
        protected internal string NullText { get { return GetCssClass("NullText"); } set { SetCssClass("NullText", value); } }
        protected internal string IconEllipsis { get { return GetCssClass("IconEllipsis"); } set { SetCssClass("IconEllipsis", value); } }
        protected internal string IconClearButton { get { return GetCssClass("IconClearButton"); } set { SetCssClass("IconClearButton", value); } }
        protected internal string ComboBox { get { return GetCssClass("ComboBox"); } set { SetCssClass("ComboBox", value); } }
        protected internal string ListBox { get { return GetCssClass("ListBox"); } set { SetCssClass("ListBox", value); } }
        protected internal string ListBoxItem { get { return GetCssClass("ListBoxItem"); } set { SetCssClass("ListBoxItem", value); } }
        protected internal string IconDropDownButton { get { return GetCssClass("IconDropDownButton"); } set { SetCssClass("IconDropDownButton", value); } }
        protected internal string RadioButtonList { get { return GetCssClass("RadioButtonList"); } set { SetCssClass("RadioButtonList", value); } }
        protected internal string IconTagRemoveButton { get { return GetCssClass("IconTagRemoveButton"); } set { SetCssClass("IconTagRemoveButton", value); } }
        protected internal string IconListBoxShowFilterButton { get { return GetCssClass("IconListBoxShowFilterButton"); } set { SetCssClass("IconListBoxShowFilterButton", value); } }
        protected internal string IconListBoxHideFilterButton { get { return GetCssClass("IconListBoxHideFilterButton"); } set { SetCssClass("IconListBoxHideFilterButton", value); } }
        protected internal string IconIncrement { get { return GetCssClass("IconIncrement"); } set { SetCssClass("IconIncrement", value); } }
        protected internal string IconDecrement { get { return GetCssClass("IconDecrement"); } set { SetCssClass("IconDecrement", value); } }
        protected internal string IconLargeIncrement { get { return GetCssClass("IconLargeIncrement"); } set { SetCssClass("IconLargeIncrement", value); } }
        protected internal string IconLargeDecrement { get { return GetCssClass("IconLargeDecrement"); } set { SetCssClass("IconLargeDecrement", value); } }
        protected internal string IconBinaryImageOpenDialogButton { get { return GetCssClass("IconBinaryImageOpenDialogButton"); } set { SetCssClass("IconBinaryImageOpenDialogButton", value); } }
        protected internal string IconBinaryImageDeleteButton { get { return GetCssClass("IconBinaryImageDeleteButton"); } set { SetCssClass("IconBinaryImageDeleteButton", value); } }
        protected internal string DateEditTimeSection { get { return GetCssClass("DateEditTimeSection"); } set { SetCssClass("DateEditTimeSection", value); } }
        protected internal string DateEdit { get { return GetCssClass("DateEdit"); } set { SetCssClass("DateEdit", value); } }
        protected internal string CheckBoxList { get { return GetCssClass("CheckBoxList"); } set { SetCssClass("CheckBoxList", value); } }
        protected internal string CalendarWeekNumber { get { return GetCssClass("CalendarWeekNumber"); } set { SetCssClass("CalendarWeekNumber", value); } }
        protected internal string CalendarToday { get { return GetCssClass("CalendarToday"); } set { SetCssClass("CalendarToday", value); } }
        protected internal string CalendarMonthGrid { get { return GetCssClass("CalendarMonthGrid"); } set { SetCssClass("CalendarMonthGrid", value); } }
        protected internal string CalendarHeader { get { return GetCssClass("CalendarHeader"); } set { SetCssClass("CalendarHeader", value); } }
        protected internal string CalendarFooter { get { return GetCssClass("CalendarFooter"); } set { SetCssClass("CalendarFooter", value); } }
        protected internal string CalendarFastNavigation { get { return GetCssClass("CalendarFastNavigation"); } set { SetCssClass("CalendarFastNavigation", value); } }
        protected internal string CalendarFastNavItemOtherPeriod { get { return GetCssClass("CalendarFastNavItemOtherPeriod"); } set { SetCssClass("CalendarFastNavItemOtherPeriod", value); } }
        protected internal string CalendarFastNavItem { get { return GetCssClass("CalendarFastNavItem"); } set { SetCssClass("CalendarFastNavItem", value); } }
        protected internal string CalendarFastNavHeader { get { return GetCssClass("CalendarFastNavHeader"); } set { SetCssClass("CalendarFastNavHeader", value); } }
        protected internal string CalendarDayWeekEnd { get { return GetCssClass("CalendarDayWeekEnd"); } set { SetCssClass("CalendarDayWeekEnd", value); } }
        protected internal string CalendarDaySelected { get { return GetCssClass("CalendarDaySelected"); } set { SetCssClass("CalendarDaySelected", value); } }
        protected internal string CalendarDayOutOfRange { get { return GetCssClass("CalendarDayOutOfRange"); } set { SetCssClass("CalendarDayOutOfRange", value); } }
        protected internal string CalendarDayOtherMonth { get { return GetCssClass("CalendarDayOtherMonth"); } set { SetCssClass("CalendarDayOtherMonth", value); } }
        protected internal string CalendarDayHeader { get { return GetCssClass("CalendarDayHeader"); } set { SetCssClass("CalendarDayHeader", value); } }
        protected internal string CalendarDayDisabled { get { return GetCssClass("CalendarDayDisabled"); } set { SetCssClass("CalendarDayDisabled", value); } }
        protected internal string CalendarDay { get { return GetCssClass("CalendarDay"); } set { SetCssClass("CalendarDay", value); } }
        protected internal string CalendarButton { get { return GetCssClass("CalendarButton"); } set { SetCssClass("CalendarButton", value); } }
        protected internal string BinaryImage { get { return GetCssClass("BinaryImage"); } set { SetCssClass("BinaryImage", value); } }
        protected internal string BinaryImageButton { get { return GetCssClass("BinaryImageButton"); } set { SetCssClass("BinaryImageButton", value); } }
        protected internal string BinaryImageButtonPanel { get { return GetCssClass("BinaryImageButtonPanel"); } set { SetCssClass("BinaryImageButtonPanel", value); } }
        protected internal string BinaryImageDeleteButton { get { return GetCssClass("BinaryImageDeleteButton"); } set { SetCssClass("BinaryImageDeleteButton", value); } }
        protected internal string BinaryImageEmptyValueText { get { return GetCssClass("BinaryImageEmptyValueText"); } set { SetCssClass("BinaryImageEmptyValueText", value); } }
        protected internal string BinaryImageOpenDialogButton { get { return GetCssClass("BinaryImageOpenDialogButton"); } set { SetCssClass("BinaryImageOpenDialogButton", value); } }
        protected internal string BinaryImageProgressBar { get { return GetCssClass("BinaryImageProgressBar"); } set { SetCssClass("BinaryImageProgressBar", value); } }
        protected internal string Calendar { get { return GetCssClass("Calendar"); } set { SetCssClass("Calendar", value); } }
        protected internal string DropDownEdit { get { return GetCssClass("DropDownEdit"); } set { SetCssClass("DropDownEdit", value); } }
        protected internal string DropDownWindow { get { return GetCssClass("DropDownWindow"); } set { SetCssClass("DropDownWindow", value); } }
        protected internal string Hyperlink { get { return GetCssClass("Hyperlink"); } set { SetCssClass("Hyperlink", value); } }
        protected internal string IconFastNavNextPeriod { get { return GetCssClass("IconFastNavNextPeriod"); } set { SetCssClass("IconFastNavNextPeriod", value); } }
        protected internal string IconFastNavPrevPeriod { get { return GetCssClass("IconFastNavPrevPeriod"); } set { SetCssClass("IconFastNavPrevPeriod", value); } }
        protected internal string IconNextMonth { get { return GetCssClass("IconNextMonth"); } set { SetCssClass("IconNextMonth", value); } }
        protected internal string IconNextYear { get { return GetCssClass("IconNextYear"); } set { SetCssClass("IconNextYear", value); } }
        protected internal string IconPrevMonth { get { return GetCssClass("IconPrevMonth"); } set { SetCssClass("IconPrevMonth", value); } }
        protected internal string IconPrevYear { get { return GetCssClass("IconPrevYear"); } set { SetCssClass("IconPrevYear", value); } }
        protected internal string Image { get { return GetCssClass("Image"); } set { SetCssClass("Image", value); } }
        protected internal string ListBoxFilter { get { return GetCssClass("ListBoxFilter"); } set { SetCssClass("ListBoxFilter", value); } }
        protected internal string ListBoxFilterEdit { get { return GetCssClass("ListBoxFilterEdit"); } set { SetCssClass("ListBoxFilterEdit", value); } }
        protected internal string ListBoxSelectAll { get { return GetCssClass("ListBoxSelectAll"); } set { SetCssClass("ListBoxSelectAll", value); } }
        protected internal string Memo { get { return GetCssClass("Memo"); } set { SetCssClass("Memo", value); } }
        protected internal string ProgressBar { get { return GetCssClass("ProgressBar"); } set { SetCssClass("ProgressBar", value); } }
        protected internal string SpinEdit { get { return GetCssClass("SpinEdit"); } set { SetCssClass("SpinEdit", value); } }
        protected internal string TagBox { get { return GetCssClass("TagBox"); } set { SetCssClass("TagBox", value); } }
        protected internal string TagBoxInput { get { return GetCssClass("TagBoxInput"); } set { SetCssClass("TagBoxInput", value); } }
        protected internal string TagBoxTag { get { return GetCssClass("TagBoxTag"); } set { SetCssClass("TagBoxTag", value); } }
        protected internal string TagBoxTagRemoveButton { get { return GetCssClass("TagBoxTagRemoveButton"); } set { SetCssClass("TagBoxTagRemoveButton", value); } }
        protected internal string TextBox { get { return GetCssClass("TextBox"); } set { SetCssClass("TextBox", value); } }
        protected internal string TimeEdit { get { return GetCssClass("TimeEdit"); } set { SetCssClass("TimeEdit", value); } }
        protected internal string IconFastNavBack { get { return GetCssClass("IconFastNavBack"); } set { SetCssClass("IconFastNavBack", value); } }
        protected internal string IconFastNavNextYear { get { return GetCssClass("IconFastNavNextYear"); } set { SetCssClass("IconFastNavNextYear", value); } }
        protected internal string IconFastNavPrevYear { get { return GetCssClass("IconFastNavPrevYear"); } set { SetCssClass("IconFastNavPrevYear", value); } }
        /// <summary>The css classes an edit button and a clear button render with.</summary>
        protected internal string GetEditButtonCssClass() { return GetCssClassForRender("ButtonEditButton"); }
        protected internal string GetClearButtonCssClass() { return GetCssClassForRender("ButtonEditClearButton"); }
        /// <summary>The css classes a list item and its check box render with.</summary>
        protected internal string GetListBoxItemCssClass() { return GetCssClassForRender("ListBoxItem"); }
        protected internal string GetCheckBoxCssClass() { return GetCssClassForRender("CheckBox"); }
    }
}

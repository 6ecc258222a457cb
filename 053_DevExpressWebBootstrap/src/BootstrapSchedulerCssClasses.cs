/*
 * Holds the CSS class names for a Bootstrap scheduler and its day, work-week and week views, each
 * value stored under a private string key. Every public property reads and writes through the base
 * class's GetCssClass and SetCssClass using its key. Each class overrides up to three hooks, and
 * each override calls the base first and then adds its own entries: PopulateDefaultCssClasses
 * supplies default values, PopulateCssClassesList registers the keys, and PopulateClientCssClasses
 * builds the map sent to the client. The protected internal render helpers look up one key each so
 * that rendering code gets the value to emit. The view classes take the view's owning control, so
 * they work on the same control as the scheduler-level class.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Web.Bootstrap.Internal;
using System.CodeDom;
namespace DevExpress.Web.Bootstrap {
    /// <summary>
    /// Holds the scheduler-wide classes. Each public property stores a user class under a private
    /// key, and the three Populate overrides add this class's defaults, key list and client map on
    /// top of what the base class contributes.
    /// </summary>
    public class BootstrapSchedulerCssClasses : BootstrapSchedulerCssClassesBase {
        /// <summary>
        /// These are compile-time constants built by concatenation; for example,
        /// SystemCommonControlsBlockCssClass evaluates to "dxbs-sc-ccblock". Being protected
        /// internal, the prefix can also be reused by the view classes further down in this file.
        /// </summary>
        protected internal const string
            SystemCssClassPrefix = "dxbs-",
            SystemCommonControlsBlockCssClass = SystemCssClassPrefix + "sc-ccblock",
            SystemViewContainerCssClass = SystemCssClassPrefix + "sc-viewcontainer",
            SystemTooltipResourceCssClass = SystemCssClassPrefix + "sc-tooltip-resource",
            SystemTooltipIntervalCssClass = SystemCssClassPrefix + "sc-tooltip-interval",
            SystemTooltipsBlockCssClass = SystemCssClassPrefix + "sc-tooltips",
            SystemAppoinmentFormCssClass = SystemCssClassPrefix + "modal-appoinment",
            SystemAppoinmentDialogCssClass = SystemCssClassPrefix + "dialog-appointment",
            SystemDialogCssClass = SystemCssClassPrefix + "dialog",
            SystemGotoDateFormCssClass = SystemCssClassPrefix + "modal-goto-date",
            SystemGotoDateDialogCssClass = SystemCssClassPrefix + "dialog-goto-date",
            SystemRecurrentAppointmentFormCssClass = SystemCssClassPrefix + "modal-recur-apt-action",
            SystemRecurrentAppointmentDialogCssClass = SystemCssClassPrefix + "dialog-recur-apt-action",
            SystemRecurrentAppointmentEditFormCssClass = SystemCssClassPrefix + "modal-recur-apt-action",
            SystemRecurrentAppointmentEditDialogCssClass = SystemCssClassPrefix + "dialog-recur-apt-action",
            SystemReminderFormCssClass = SystemCssClassPrefix + "modal-reminder",
            SystemReminderDialogCssClass = SystemCssClassPrefix + "dialog-reminder",
            SystemAutoScrollCssClass = SystemCssClassPrefix + "scroll-a",
            SystemHiddenScrollCssClass = SystemCssClassPrefix + "scroll-h",
            SystemVisibleScrollCssClass = SystemCssClassPrefix + "scroll-v",
            SystemAgendaScrollContainerCssClass = SystemCssClassPrefix + "agenda-sc",
            SystemInplaceAppointmentFormCssClass = "dialog-apt-inplace";
        /// <summary>
        /// The icon constants end in short codes (sc-as, sc-ae, sc-ar, sc-anr, sc-arm) that match
        /// the literal keys used in PopulateClientCssClasses. Those keys are written out
        /// separately, so renaming one of these constants does not change the other.
        /// </summary>
        protected internal const string
            SchedulerErrorInfoSystemCssClass = SystemCssClassPrefix + "sc-error",
            SchedulerAptEndIconSystemCssClass = SystemCssClassPrefix + "sc-ae",
            SchedulerAptStartIconSystemCssClass = SystemCssClassPrefix + "sc-as",
            SchedulerAptRecIconSystemCssClass = SystemCssClassPrefix + "sc-ar",
            SchedulerAptNoRecIconSystemCssClass = SystemCssClassPrefix + "sc-anr",
            SchedulerAptReminderIconSystemCssClass = SystemCssClassPrefix + "sc-arm",
            SchedulerSystemCssClass = SystemCssClassPrefix + "scheduler",
            SchedulerToolbarSystemCssClass = SystemCssClassPrefix + "sc-toolbar",
            SchedulerNavigationButtonContainerSystemCssClass = SystemCssClassPrefix + "sc-navbtn";
        /// <summary>
        /// Each property, default entry, list entry and render helper reaches its value through one
        /// of these strings. A key must not collide with one the base adds, because the defaults
        /// are inserted with Dictionary.Add.
        /// </summary>
        const string
            ErrorInformationKey = "ErrorInformation",
            FormButtonKey = "FormButton",
            NavigationButtonKey = "NavigationButton",
            ToolbarKey = "Toolbar",
            ViewVisibleIntervalKey = "ViewVisibleInterval",
            IconAppointmentReminderKey = "AppointmentReminder",
            IconAppointmentNoRecurrenceKey = "AppointmentNoRecurrence",
            IconAppointmentRecurrenceKey = "AppointmentRecurrence",
            IconAppointmentEndArrowKey = "AppointmentEndArrow",
            IconAppointmentStartArrowKey = "AppointmentStartArrow",
            IconNavigationButtonBackwardKey = "IconNavigationButtonBackward",
            IconNavigationButtonForwardKey = "IconNavigationButtonForward";
        /// <summary>
        /// Passes the owning control straight to the base; no state of its own is created here.
        /// </summary>
        public BootstrapSchedulerCssClasses(ASPxWebControl control)
            : base(control) {
        }
        /// <summary>
        /// This attribute block is repeated on every property below. It makes "" the designer
        /// default, excludes the value from localization and has property-grid changes reported to
        /// the parent object.
        /// </summary>
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string ErrorInformation {
            // Reads and writes use the same ErrorInformationKey that
            // GetErrorInformationCssClassForRender looks up.
            get { return GetCssClass(ErrorInformationKey); }
            set { SetCssClass(ErrorInformationKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string FormButton {
            get { return GetCssClass(FormButtonKey); }
            set { SetCssClass(FormButtonKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string NavigationButton {
            get { return GetCssClass(NavigationButtonKey); }
            set { SetCssClass(NavigationButtonKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string Toolbar {
            get { return GetCssClass(ToolbarKey); }
            set { SetCssClass(ToolbarKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string ViewVisibleInterval {
            get { return GetCssClass(ViewVisibleIntervalKey); }
            set { SetCssClass(ViewVisibleIntervalKey, value); }
        }
        /// <summary>
        /// The default for this key is set in PopulateDefaultCssClasses: the ArrowUp icon class
        /// followed by dxbs-sc-ae.
        /// </summary>
        [
       DefaultValue(""),
       Localizable(false),
       AutoFormatEnable,
       Description(""),
       NotifyParentProperty(true)
       ]
        public string IconAppointmentEndArrow {
            get { return GetCssClass(IconAppointmentEndArrowKey); }
            set { SetCssClass(IconAppointmentEndArrowKey, value); }
        }

        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string IconAppointmentStartArrow {
            get { return GetCssClass(IconAppointmentStartArrowKey); }
            set { SetCssClass(IconAppointmentStartArrowKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string IconAppointmentRecurrence {
            get { return GetCssClass(IconAppointmentRecurrenceKey); }
            set { SetCssClass(IconAppointmentRecurrenceKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string IconAppointmentNoRecurrence {
            get { return GetCssClass(IconAppointmentNoRecurrenceKey); }
            set { SetCssClass(IconAppointmentNoRecurrenceKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string IconAppointmentReminder {
            get { return GetCssClass(IconAppointmentReminderKey); }
            set { SetCssClass(IconAppointmentReminderKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string IconNavigationButtonBackward {
            get { return GetCssClass(IconNavigationButtonBackwardKey); }
            set { SetCssClass(IconNavigationButtonBackwardKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string IconNavigationButtonForward {
            get { return GetCssClass(IconNavigationButtonForwardKey); }
            set { SetCssClass(IconNavigationButtonForwardKey, value); }
        }
        /// <summary>
        /// The base call comes first, so its defaults are already in the dictionary. Dictionary.Add
        /// throws ArgumentException if any key added below was already added by the base chain.
        /// </summary>
        protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
            base.PopulateDefaultCssClasses(cssClasses);
            // The root element gets dxbs-scheduler by default. FormButton, NavigationButton and
            // ViewVisibleInterval get no default entry here.
            cssClasses.Add(ControlCssClassKey, SchedulerSystemCssClass);
            cssClasses.Add(ToolbarKey, SchedulerToolbarSystemCssClass);
            cssClasses.Add(ErrorInformationKey, SchedulerErrorInfoSystemCssClass);
            // Icon defaults pair a Bootstrap icon class with a scheduler system class. For the end
            // arrow the stored value is the ArrowUp icon class, a space, then "dxbs-sc-ae".
            cssClasses.Add(IconAppointmentEndArrowKey, GetIconDefaultCssClass(BootstrapIcon.ArrowUp, SchedulerAptEndIconSystemCssClass));
            cssClasses.Add(IconAppointmentStartArrowKey, GetIconDefaultCssClass(BootstrapIcon.ArrowDown, SchedulerAptStartIconSystemCssClass));
            cssClasses.Add(IconAppointmentRecurrenceKey, GetIconDefaultCssClass(BootstrapIcon.Refresh, SchedulerAptRecIconSystemCssClass));
            // Recurrence and no-recurrence use the same Refresh icon and differ only in the
            // appended system class: dxbs-sc-ar versus dxbs-sc-anr.
            cssClasses.Add(IconAppointmentNoRecurrenceKey, GetIconDefaultCssClass(BootstrapIcon.Refresh, SchedulerAptNoRecIconSystemCssClass));
            cssClasses.Add(IconAppointmentReminderKey, GetIconDefaultCssClass(BootstrapIcon.Bell, SchedulerAptReminderIconSystemCssClass));
            // The two navigation arrows get only the icon class, with no system class appended.
            cssClasses.Add(IconNavigationButtonBackwardKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.AngleLeft));
            cssClasses.Add(IconNavigationButtonForwardKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.AngleRight));
        }
        /// <summary>
        /// Joins the icon's class and the given class with one space, which gives a two-class value
        /// for an HTML class attribute. Despite its name, prefix is placed last.
        /// </summary>
        string GetIconDefaultCssClass(BootstrapIcon icon, string prefix) {
            return BootstrapIconCssClasses.GetCssClass(icon) + " " + prefix;
        }
        /// <summary>
        /// Appends every property key declared in this class after the base's keys. Unlike the
        /// defaults, this list also includes the three keys that have no default.
        /// </summary>
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string> {
                ErrorInformationKey,
                FormButtonKey,
                NavigationButtonKey,
                ToolbarKey,
                ViewVisibleIntervalKey,                
                IconAppointmentEndArrowKey,
                IconAppointmentNoRecurrenceKey,
                IconAppointmentReminderKey,
                IconAppointmentStartArrowKey,
                IconAppointmentRecurrenceKey,
                IconNavigationButtonBackwardKey,
                IconNavigationButtonForwardKey,
            });
        }
        /// <summary>
        /// Each render helper forwards one key to the base's render lookup. Plain parts use
        /// GetCssClassForRender, while the scheduler's icons use GetIconCssClassForRender.
        /// </summary>
        protected internal string GetErrorInformationCssClassForRender() {
            return GetCssClassForRender(ErrorInformationKey);
        }
        protected internal string GetFormButtonCssClassForRender() {
            return GetCssClassForRender(FormButtonKey);
        }
        protected internal string GetNavigationButtonCssClassForRender() {
            return GetCssClassForRender(NavigationButtonKey);
        }
        protected internal string GetToolbarCssClassForRender() {
            return GetCssClassForRender(ToolbarKey);
        }
        protected internal string GetViewVisibleIntervalCssClassForRender() {
            return GetCssClassForRender(ViewVisibleIntervalKey);
        }
        protected internal string GetIconAptStartArrowCssClassForRender() {
            return GetIconCssClassForRender(IconAppointmentStartArrowKey);
        }
        protected internal string GetIconAptEndArrowCssClassForRender() {
            return GetIconCssClassForRender(IconAppointmentEndArrowKey);
        }
        protected internal string GetIconAptRecurrenceCssClassForRender() {
            return GetIconCssClassForRender(IconAppointmentRecurrenceKey);
        }
        protected internal string GetIconAptNoRecurrenceCssClassForRender() {
            return GetIconCssClassForRender(IconAppointmentNoRecurrenceKey);
        }
        protected internal string GetIconAptReminderCssClassForRender() {
            return GetIconCssClassForRender(IconAppointmentReminderKey);
        }
        protected internal string GetIconNavigationButtonBackwardCssClassForRender() {
            return GetIconCssClassForRender(IconNavigationButtonBackwardKey);
        }
        protected internal string GetIconNavigationButtonForwardCssClassForRender() {
            return GetIconCssClassForRender(IconNavigationButtonForwardKey);
        }
        /// <summary>
        /// Adds the five appointment icon classes under short keys, after the base entries. Each
        /// value comes from the icon render helpers above rather than from the raw property.
        /// </summary>
        protected override void PopulateClientCssClasses(Dictionary<string, string> dictionary) {
            base.PopulateClientCssClasses(dictionary);
            // The key "as" pairs with the start arrow, matching the sc-as ending of
            // SchedulerAptStartIconSystemCssClass. The navigation-button icons are not added to
            // this map.
            dictionary.Add("as", GetIconAptStartArrowCssClassForRender());
            dictionary.Add("ae", GetIconAptEndArrowCssClassForRender());
            dictionary.Add("ar", GetIconAptRecurrenceCssClassForRender());
            dictionary.Add("anr", GetIconAptNoRecurrenceCssClassForRender());
            dictionary.Add("arm", GetIconAptReminderCssClassForRender());
           
        }
    }
    /// <summary>
    /// Base for the per-view classes. It binds to the view's owning control and hides the inherited
    /// Control property from the designer.
    /// </summary>
    public class BootstrapViewCssClasses : BootstrapSchedulerCssClassesBase {
        /// <summary>
        /// view.Control is read before the base constructor runs, so a null view raises
        /// NullReferenceException here.
        /// </summary>
        public BootstrapViewCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
            : base(view.Control) {
        }
        /// <summary>
        /// Only forwards to the base. The attributes keep it out of the property grid, IntelliSense
        /// and designer serialization.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override string Control {
            get { return base.Control; }
            set { base.Control = value; }
        }
    }
    /// <summary>
    /// Adds day-view parts on top of the view base: the all-day area, time cells, time ruler items,
    /// time marker and the top and bottom more buttons.
    /// </summary>
    public class BootstrapDayViewCssClasses : BootstrapViewCssClasses {
        /// <summary>
        /// These evaluate to "dxbs-sc-dayview" and "dxbs-sc-tm" and reuse the scheduler's prefix
        /// constant, so the day-view names follow the same scheme.
        /// </summary>
        const string DayViewSystemCssClass = BootstrapSchedulerCssClasses.SystemCssClassPrefix + "sc-dayview";
        const string TimeMarkerSystemCssClass = BootstrapSchedulerCssClasses.SystemCssClassPrefix + "sc-tm";
        /// <summary>
        /// Storage keys for the day view. The two Icon keys hold the icon classes for the more
        /// buttons, separate from the buttons' own classes.
        /// </summary>
        const string AllDayAreaKey = "AllDayArea",
            BottomMoreButtonKey = "BottomMoreButton",
            TimeCellBodyKey = "TimeCellBody",
            TimeMarkerKey = "TimeMarker",
            TimeMarkerLineKey = "TimeMarkerLine",
            TimeRulerHoursItemKey = "TimeRulerHoursItem",
            TimeRulerMinuteItemKey = "TimeRulerMinuteItem",
            TopMoreButtonKey = "TopMoreButton",
            IconBottomMoreButtonKey = "IconBottomMoreButton",
            IconTopMoreButtonKey = "IconTopMoreButton";
        /// <summary>
        /// Hands the view to BootstrapViewCssClasses, which reads its Control.
        /// </summary>
        public BootstrapDayViewCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
            : base(view) {
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string AllDayArea {
            get { return GetCssClass(AllDayAreaKey); }
            set { SetCssClass(AllDayAreaKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string BottomMoreButton {
            get { return GetCssClass(BottomMoreButtonKey); }
            set { SetCssClass(BottomMoreButtonKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string TimeCellBody {
            get { return GetCssClass(TimeCellBodyKey); }
            set { SetCssClass(TimeCellBodyKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string TimeMarker {
            get { return GetCssClass(TimeMarkerKey); }
            set { SetCssClass(TimeMarkerKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string TimeMarkerLine {
            get { return GetCssClass(TimeMarkerLineKey); }
            set { SetCssClass(TimeMarkerLineKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string TimeRulerHoursItem {
            get { return GetCssClass(TimeRulerHoursItemKey); }
            set { SetCssClass(TimeRulerHoursItemKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string TimeRulerMinuteItem {
            get { return GetCssClass(TimeRulerMinuteItemKey); }
            set { SetCssClass(TimeRulerMinuteItemKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string TopMoreButton {
            get { return GetCssClass(TopMoreButtonKey); }
            set { SetCssClass(TopMoreButtonKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string IconBottomMoreButton {
            get { return GetCssClass(IconBottomMoreButtonKey); }
            set { SetCssClass(IconBottomMoreButtonKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string IconTopMoreButton {
            get { return GetCssClass(IconTopMoreButtonKey); }
            set { SetCssClass(IconTopMoreButtonKey, value); }
        }
        /// <summary>
        /// Declared without override or new, so it hides the inherited DayHeader. A reference typed
        /// as the base still reaches the base member. Get and set only forward, and the attributes
        /// keep the property out of the designer.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string DayHeader {
            get { return base.DayHeader; }
            set { base.DayHeader = value; }
        }
        /// <summary>
        /// Runs after the base defaults. Dictionary.Add would throw if the base chain had already
        /// added ControlCssClassKey or any other key used here.
        /// </summary>
        protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
            base.PopulateDefaultCssClasses(cssClasses);
            // The day view's root element gets dxbs-sc-dayview by default.
            cssClasses.Add(ControlCssClassKey, DayViewSystemCssClass);
            cssClasses.Add(TimeMarkerKey, TimeMarkerSystemCssClass);
            // The time marker and its line get system classes, while the more-button icons get
            // only the AngleDown and AngleUp icon classes. The other five day-view keys get no
            // default here.
            cssClasses.Add(TimeMarkerLineKey, TimeMarkerLineSystemCssClass);
            cssClasses.Add(IconBottomMoreButtonKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.AngleDown));
            cssClasses.Add(IconTopMoreButtonKey, BootstrapIconCssClasses.GetCssClass(BootstrapIcon.AngleUp));

        }
        /// <summary>
        /// Ten day-view keys are appended after the keys of the base chain.
        /// </summary>
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string> {
                AllDayAreaKey,
                BottomMoreButtonKey,
                TimeCellBodyKey,
                TimeMarkerKey,
                TimeMarkerLineKey,
                TimeRulerHoursItemKey,
                TimeRulerMinuteItemKey,
                TopMoreButtonKey,
                IconBottomMoreButtonKey,
                IconTopMoreButtonKey,
            });
        }
        /// <summary>
        /// Same forwarding pattern as the scheduler: each helper serves exactly one of the keys
        /// above.
        /// </summary>
        protected internal string GetAllDayAreaCssClassForRender() {
            return GetCssClassForRender(AllDayAreaKey);
        }
        protected internal string GetBottomMoreButtonCssClassForRender() {
            return GetCssClassForRender(BottomMoreButtonKey);
        }
        protected internal string GetTimeCellBodyCssClassForRender() {
            return GetCssClassForRender(TimeCellBodyKey);
        }
        protected internal string GetTimeMarkerCssClassForRender() {
            return GetCssClassForRender(TimeMarkerKey);
        }
        protected internal string GetTimeMarkerLineCssClassForRender() {
            return GetCssClassForRender(TimeMarkerLineKey);
        }
        protected internal string GetTimeRulerHoursItemCssClassForRender() {
            return GetCssClassForRender(TimeRulerHoursItemKey);
        }
        protected internal string GetTimeRulerMinuteItemCssClassForRender() {
            return GetCssClassForRender(TimeRulerMinuteItemKey);
        }
        protected internal string GetTopMoreButtonCssClassForRender() {
            return GetCssClassForRender(TopMoreButtonKey);
        }
        /// <summary>
        /// The more-button icons are read through GetCssClassForRender, not the icon helper that
        /// the scheduler uses for its appointment icons.
        /// </summary>
        protected internal string GetIconBottomMoreButtonCssClassForRender() {
            return GetCssClassForRender(IconBottomMoreButtonKey);
        }
        protected internal string GetIconTopMoreButtonCssClassForRender() {
            return GetCssClassForRender(IconTopMoreButtonKey);
        }
    }
    /// <summary>
    /// The work-week view reuses the day-view keys, defaults and render helpers unchanged; only the
    /// type differs.
    /// </summary>
    public class BootstrapWorkWeekViewCssClasses : BootstrapDayViewCssClasses {
        public BootstrapWorkWeekViewCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
            : base(view) {
        }
    }
    /// <summary>
    /// Week-view classes add keys for the date-cell body, the date-cell header and today's header.
    /// There is no PopulateDefaultCssClasses override, so these keys get no default from this
    /// class.
    /// </summary>
    public class BootstrapWeekViewCssClasses : BootstrapViewCssClasses {
        const string
            DateCellBodyKey = "DateCellBody",
            DateCellHeaderKey = "DateCellHeader",
            TodayCellHeaderKey = "TodayCellHeader";
        /// <summary>
        /// Hands the view to BootstrapViewCssClasses, which binds to view.Control.
        /// </summary>
        public BootstrapWeekViewCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
            : base(view) {
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string DateCellBody {
            get { return GetCssClass(DateCellBodyKey); }
            set { SetCssClass(DateCellBodyKey, value); }
        }
        [
        DefaultValue(""),
        Localizable(false),
        AutoFormatEnable,
        Description(""),
        NotifyParentProperty(true)
        ]
        public string DateCellHeader {
            get { return GetCssClass(DateCellHeaderKey); }
            set { SetCssClass(DateCellHeaderKey, value); }
        }
        [
       DefaultValue(""),
       Localizable(false),
       AutoFormatEnable,
       Description(""),
       NotifyParentProperty(true)
       ]
        public string TodayCellHeader {
            get { return GetCssClass(TodayCellHeaderKey); }
            set { SetCssClass(TodayCellHeaderKey, value); }
        }
        /// <summary>
        /// DateHeader and AlternateDateHeader only forward to the base and carry the hiding
        /// attributes. Like DayHeader, they hide the inherited members rather than override them.
        /// </summary>
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string DateHeader {
            get { return base.DateHeader; }
            set { base.DateHeader = value; }
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string AlternateDateHeader {
            get { return base.AlternateDateHeader; }
            set { base.AlternateDateHeader = value; }
        }
        /// <summary>
        /// Appends the three week-view keys after the keys of the view base.
        /// </summary>
        protected override void PopulateCssClassesList(List<string> list) {
            base.PopulateCssClassesList(list);
            list.AddRange(new List<string> {
                DateCellBodyKey,
                DateCellHeaderKey,
                TodayCellHeaderKey
            });
        }
        /// <summary>
        /// Each helper reads one of the three week-view keys through GetCssClassForRender.
        /// </summary>
        protected internal string GetDateCellBodyCssClassForRender() {
            return GetCssClassForRender(DateCellBodyKey);
        }
        protected internal string GetDateCellHeaderCssClassForRender() {
            return GetCssClassForRender(DateCellHeaderKey);
        }
        protected internal string GetTodayCellHeaderCssClassForRender() {
            return GetCssClassForRender(TodayCellHeaderKey);
        }
    }
}

// Stand-in for the web scheduler's own core that fragment 004 uses and does not hold: the control, storage, views, styles, templates,
// dialogs, render and callback helpers; compiled into 004's assembly because it and 004's classes use each other.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal.LayoutBuilder;

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>The date navigator: a calendar of months that shows (bold) the days with appointments of a scheduler's storage.</summary>
    public class ASPxDateNavigatorBase : ASPxWebControl, IDateNavigatorControllerOwner, IASPxDateNavigatorControllerOwner {
        Internal.ASPxDateNavigatorCalendar calendar;
        public ASPxDateNavigatorBase() { }
        public Internal.ASPxDateNavigatorCalendar Calendar {
            get { if(calendar == null) { calendar = new Internal.ASPxDateNavigatorCalendar(); calendar.ID = "calendar"; } return calendar; }
        }
        public DateNavigatorProperties PropertiesInternal { get { return (DateNavigatorProperties)Calendar.Properties; } }
        public AppointmentDatesHighlightMode AppointmentDatesHighlightMode { get; set; } = AppointmentDatesHighlightMode.Bold;
        public bool IsAppointmentDatesHighlightEnabled() { return AppointmentDatesHighlightMode != AppointmentDatesHighlightMode.None; }
        /// <summary>From the first day of the first month shown to the day after the last one.</summary>
        public XtraScheduler.TimeInterval GetCalendarVisibleInterval() {
            DateTime first = new DateTime(Calendar.VisibleDate.Year, Calendar.VisibleDate.Month, 1);
            return new XtraScheduler.TimeInterval(first, first.AddMonths(Calendar.Columns * Calendar.Rows));
        }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void CreateControlHierarchy() { Controls.Add(Calendar); }
        protected override string GetClientObjectClassName() { return "ASPxClientDateNavigator"; }
    }
    public enum ASPxSchedulerChangeAction { None = 0, NotifyResourceIntervalChanged = 1, RenderNavigationButtons = 2 }
    /// <summary>A block of the scheduler's markup (the resource navigator, the views' toolbar ...).</summary>
    public class ASPxSchedulerControlBlock {
        public ASPxSchedulerControlBlock(ASPxScheduler owner) { Owner = owner; IsBlockVisible = true; }
        public ASPxScheduler Owner { get; private set; }
        public virtual string ContentControlID { get { return GetType().Name; } }
        public virtual ASPxSchedulerChangeAction RenderActions { get { return ASPxSchedulerChangeAction.None; } }
        protected internal virtual void CreateControlHierarchyCore(Control parent) { }
        protected internal virtual void FinalizeCreateControlHierarchyCore(Control parent) { }
        protected internal virtual void PrepareControlHierarchyCore() { }
        public bool IsBlockVisible { get; set; }
        WebControl contentControl;
        /// <summary>The div the block puts its controls into (id: ContentControlID).</summary>
        public WebControl ContentControl { get { return contentControl ?? (contentControl = new WebControl(HtmlTextWriterTag.Div) { ID = ContentControlID }); } }
        /// <summary>Ties a control to the scheduler: it takes the scheduler's look.</summary>
        public void SetupRelatedControl(ASPxWebControl control) {
            control.ID = ContentControlID;
            ASPxResourceNavigator navigator = control as ASPxResourceNavigator;
            if(navigator != null) navigator.SchedulerControl = Owner;
            ASPxSchedulerRelatedControlBase related = control as ASPxSchedulerRelatedControlBase;
            if(related != null) related.SchedulerControl = Owner;
        }
    }
    public class ASPxSchedulerDataDeletedEventArgs { }
    public delegate void ASPxSchedulerDataDeletedEventHandler(object sender, ASPxSchedulerDataDeletedEventArgs e);
    public class ASPxSchedulerDataDeletingEventArgs { }
    public delegate void ASPxSchedulerDataDeletingEventHandler(object sender, ASPxSchedulerDataDeletingEventArgs e);
    public class ASPxSchedulerDataInsertedEventArgs { }
    public delegate void ASPxSchedulerDataInsertedEventHandler(object sender, ASPxSchedulerDataInsertedEventArgs e);
    public class ASPxSchedulerDataInsertingEventArgs { }
    public delegate void ASPxSchedulerDataInsertingEventHandler(object sender, ASPxSchedulerDataInsertingEventArgs e);
    public class ASPxSchedulerDataUpdatedEventArgs { }
    public delegate void ASPxSchedulerDataUpdatedEventHandler(object sender, ASPxSchedulerDataUpdatedEventArgs e);
    public class ASPxSchedulerDataUpdatingEventArgs { }
    public delegate void ASPxSchedulerDataUpdatingEventHandler(object sender, ASPxSchedulerDataUpdatingEventArgs e);
    public class ASPxSchedulerStylesBase : StylesBase {
        public HeaderStyle DateHeader { get; set; }
        public HeaderStyle AlternateDateHeader { get; set; }
        public HeaderStyle DayHeader { get; set; }
        public HorizontalResourceHeaderStyle HorizontalResourceHeader { get; set; }
        public VerticalResourceHeaderStyle VerticalResourceHeader { get; set; }
        public AppointmentStyle Appointment { get; set; }
        public AppointmentInnerBordersStyle AppointmentInnerBorders { get; set; }
        public MoreButtonStyle MoreButton { get; set; }
        public RightTopCornerStyle RightTopCorner { get; set; }
        public LeftTopCornerStyle LeftTopCorner { get; set; }
        public GroupSeparatorStyle GroupSeparatorHorizontal { get; set; }
        public GroupSeparatorStyle GroupSeparatorVertical { get; set; }
        public ASPxSchedulerStylesBase(ASPxScheduler scheduler) : base(scheduler) { Owner = scheduler; }
        public StateBag ReadOnlyViewState { get; set; }
        /// <summary>The scheduler the styles belong to.</summary>
        public ASPxScheduler Owner { get; private set; }
        /// <summary>A default style: only its css class, "dxsc-" and the element's name.</summary>
        protected static T Default<T>(string element) where T : AppearanceStyleBase, new() { return new T { CssClass = "dxsc-" + element }; }
        protected internal virtual AppearanceStyle GetDefaultControlStyle() { return Default<AppearanceStyle>("control"); }
        protected internal virtual AppearanceStyle GetDefaultTimeMarkerLineStyle() { return Default<AppearanceStyle>("time-marker-line"); }
        protected internal virtual HeaderStyle GetDefaultDateHeaderStyle() { return Default<HeaderStyle>("date-hr"); }
        protected internal virtual HeaderStyle GetDefaultAlternateDateHeaderStyle() { return Default<HeaderStyle>("alt-date-hr"); }
        protected internal virtual HeaderStyle GetTimeLineDefaultDateHeaderStyle() { return Default<HeaderStyle>("timeline-date-hr"); }
        protected internal virtual HeaderStyle GetAlternateTimeLineDefaultDateHeaderStyle() { return Default<HeaderStyle>("timeline-alt-date-hr"); }
        protected internal virtual HeaderStyle GetDefaultDayHeaderStyle() { return Default<HeaderStyle>("day-hr"); }
        protected internal virtual HeaderStyle GetDefaultVerticalResourceHeaderStyle() { return Default<HeaderStyle>("v-resource-hr"); }
        protected internal virtual HorizontalResourceHeaderStyle GetDefaultHorizontalResourceHeaderStyle() { return Default<HorizontalResourceHeaderStyle>("h-resource-hr"); }
        protected internal virtual RightTopCornerStyle GetDefaultRightTopCornerStyle() { return Default<RightTopCornerStyle>("right-top-corner"); }
        protected internal virtual LeftTopCornerStyle GetDefaultLeftTopCornerStyle() { return Default<LeftTopCornerStyle>("left-top-corner"); }
        protected internal virtual AppointmentStyle GetDefaultAppointmentStyle() { return Default<AppointmentStyle>("apt"); }
        protected internal virtual AppointmentInnerBordersStyle GetDefaultAppointmentInnerBordersStyle() { return Default<AppointmentInnerBordersStyle>("apt-inner-borders"); }
        protected internal virtual AppointmentHorizontalSeparatorStyle GetDefaultAppointmentHorizontalSeparatorStyle() { return Default<AppointmentHorizontalSeparatorStyle>("apt-h-separator"); }
        protected internal virtual GroupSeparatorStyle GetDefaultGroupSeparatorVerticalStyle() { return Default<GroupSeparatorStyle>("v-group-separator"); }
        protected internal virtual GroupSeparatorStyle GetDefaultGroupSeparatorHorizontalStyle() { return Default<GroupSeparatorStyle>("h-group-separator"); }
        protected internal virtual MoreButtonStyle GetDefaultMoreButtonStyle() { return Default<MoreButtonStyle>("more-button"); }
    }
    public class AgendaAppointmentCellStyle : AppearanceStyle { }
    public class AgendaAppointmentEndArrowIconCellItem : Drawing.AgendaAppointmentTemplateItemBase {
        public AgendaAppointmentEndArrowIconCellItem(Rendering.ISchedulerWebViewInfoBase viewInfo) : base(viewInfo) { }
        protected internal override AppearanceStyleBase GetStyle(AppearanceStyleBase appointmentStyle) { return new AgendaAppointmentCellStyle(); }
    }
    public class AgendaAppointmentIconCellItem : Drawing.AgendaAppointmentTemplateItemBase {
        public AgendaAppointmentIconCellItem(Rendering.ISchedulerWebViewInfoBase viewInfo) : base(viewInfo) { }
        protected internal override AppearanceStyleBase GetStyle(AppearanceStyleBase appointmentStyle) { return new AgendaAppointmentCellStyle(); }
    }
    public class AgendaAppointmentMainContentCellItem : Drawing.AgendaAppointmentTemplateItemBase {
        public AgendaAppointmentMainContentCellItem(Rendering.ISchedulerWebViewInfoBase viewInfo) : base(viewInfo) { }
        protected internal override AppearanceStyleBase GetStyle(AppearanceStyleBase appointmentStyle) { return new AgendaAppointmentCellStyle(); }
    }
    public class AgendaAppointmentResourceCellItem : Drawing.AgendaAppointmentTemplateItemBase {
        public AgendaAppointmentResourceCellItem(Rendering.ISchedulerWebViewInfoBase viewInfo) : base(viewInfo) { }
        protected internal override AppearanceStyleBase GetStyle(AppearanceStyleBase appointmentStyle) { return new AgendaAppointmentCellStyle(); }
    }
    public class AgendaEmptyCellStyle : AppearanceStyle { }
    public enum AgendaIconCellVisibility { AnyIconShown }
    public enum AgendaResourceLocation { Auto }
    public class AgendaStylesBase : StylesBase {
        public AgendaStylesBase(ISkinOwner owner) : base(owner) { }
    }
    /// <summary>The agenda view's templates for the client: the css classes of its cells.</summary>
    public class AgendaViewStylesJSONHelper {
        readonly AgendaView view;
        public AgendaViewStylesJSONHelper(AgendaView view, Internal.WebAgendaViewInfo viewInfo, ASPxSchedulerStylesBase styles) { this.view = view; }
        public List<object> GetTemplatesJson() {
            List<object> result = new List<object>();
            AgendaViewStyles styles = view.Styles;
            if(styles == null) return result;
            foreach(string name in styles.GetStyleNames()) {
                AppearanceStyleBase style = styles.GetStyle(name);
                result.Add(new object[] { name, style == null ? null : style.CssClass });
            }
            return result;
        }
    }
    public class AgendaViewTemplates : SchedulerTemplates { }
    public class AppointmentBaseLayoutCalculator { }
    public class AppointmentContentLayoutCalculator { }
    /// <summary>The control that shows one appointment of a view: the appointment, its view info and template items.</summary>
    public class AppointmentControl : WebControl {
        public AppointmentControl(AppointmentViewInfo viewInfo, Drawing.AppointmentTemplateItems templateItems) : base(HtmlTextWriterTag.Div) { ViewInfo = viewInfo; TemplateItems = templateItems; }
        public XtraScheduler.Appointment Appointment { get { return ViewInfo == null ? null : ViewInfo.Appointment; } }
        public AppointmentViewInfo ViewInfo { get; private set; }
        public Drawing.AppointmentTemplateItems TemplateItems { get; private set; }
        public int GetAppointmentType() { return Appointment == null ? 0 : (int)Appointment.Type; }
        /// <summary>Which template items are visible (title, start, end), as the client reads them.</summary>
        public List<object> GetTemplateItemsRenderParameters() {
            Drawing.AppointmentTemplateItems items = TemplateItems;
            if(items == null) return new List<object>();
            return new List<object> { items.Title != null && items.Title.Visible, items.StartTimeText != null && items.StartTimeText.Visible, items.EndTimeText != null && items.EndTimeText.Visible };
        }
        /// <summary>The appointment's start and end, as the client reads them.</summary>
        public List<object> GetViewInfoRenderParameters() {
            return Appointment == null ? new List<object>() : new List<object> { Appointment.Start, Appointment.End };
        }
    }
    public enum AppointmentDatesHighlightMode { Bold, None }
    public class AppointmentInnerBordersStyle : AppearanceStyle { }
    public enum AppointmentSelectionAppearanceMode { Auto, OuterBorder }
    public class AppointmentStatusControl : WebControl {
        public AppointmentStatusControl() : base(HtmlTextWriterTag.Div) { }
    }
    public class AppointmentStyle : AppearanceStyle { }
    /// <summary>An appointment as a view lays it out: its style, status and colours.</summary>
    public class AppointmentViewInfo {
        public AppointmentViewInfo(XtraScheduler.Appointment appointment) { Appointment = appointment; AppointmentStyle = new AppearanceStyleBase(); }
        /// <summary>An appointment laid out in the client's time: its start and end as the client sees them.</summary>
        public AppointmentViewInfo(XtraScheduler.Appointment appointment, XtraScheduler.TimeZoneHelper timeZoneHelper) : this(appointment) {
            ClientStart = timeZoneHelper == null ? appointment.Start : timeZoneHelper.ToClientTime(appointment.Start);
            ClientEnd = timeZoneHelper == null ? appointment.End : timeZoneHelper.ToClientTime(appointment.End);
        }
        public DateTime ClientStart { get; private set; }
        public DateTime ClientEnd { get; private set; }
        public AppearanceStyleBase AppointmentStyle { get; set; }
        public System.Drawing.Color StatusColor { get; set; }
        public System.Drawing.Color StatusBackgroundColor { get; set; }
        public XtraScheduler.Appointment Appointment { get; private set; }
        public IUserInterfaceObject Status { get; set; }
    }
    /// <summary>The block of a scheduler that holds its appointment controls.</summary>
    public class AppointmentsBlock : WebControl {
        public AppointmentsBlock(ASPxScheduler control) : base(HtmlTextWriterTag.Div) { Scheduler = control; }
        public ASPxScheduler Scheduler { get; private set; }
        public ControlCollection GetAppointmentControls() { return Controls; }
    }
    /// <summary>Writes the script that gives the client the appointments' render items (styles, images, recurrence).</summary>
    public class AppointmentsJsonSerializerBase {
        Internal.ServerItemsJsonSerializerBase renderItemsSerializer;
        public AppointmentsJsonSerializerBase(AppointmentsBlock appointmentsBlock, ASPxScheduler owner) { AppointmentsBlock = appointmentsBlock; Owner = owner; }
        protected AppointmentsBlock AppointmentsBlock { get; private set; }
        public ASPxScheduler Owner { get; private set; }
        public ControlCollection AppointmentControls { get { return AppointmentsBlock.GetAppointmentControls(); } }
        /// <summary>The appointments of the block's controls.</summary>
        public List<XtraScheduler.Appointment> Appointments {
            get {
                List<XtraScheduler.Appointment> result = new List<XtraScheduler.Appointment>();
                foreach(Control control in AppointmentControls) { AppointmentControl aptControl = control as AppointmentControl; if(aptControl != null && aptControl.Appointment != null) result.Add(aptControl.Appointment); }
                return result;
            }
        }
        protected Internal.ServerItemsJsonSerializerBase RenderItemsSerializer { get { if(renderItemsSerializer == null) renderItemsSerializer = CreateRenderItemsSerializer(); return renderItemsSerializer; } }
        protected virtual Internal.ServerItemsJsonSerializerBase CreateRenderItemsSerializer() { return new Internal.DefaultRenderItemsJsonSerializer(AppointmentsBlock, Owner); }
        public virtual void GenerateScript(System.Text.StringBuilder sb, string localVarName) { RenderItemsSerializer.GenerateScript(sb, localVarName); }
        public void GenerateItems() { RenderItemsSerializer.GenerateRenderItems(); }
        public IEnumerable<XtraScheduler.Appointment> GetDistinctRecurrencePatterns(IEnumerable<XtraScheduler.Appointment> appointments) { return XtraScheduler.DistinctRecurrencePatternsProvider.GetFromAppointments(appointments); }
    }
    public class AspLayoutContextBase {
        public AspLayoutContextBase(AgendaView view) { }
    }
    public enum CellContainerType { Horizontal }
    /// <summary>An appointment's values as the client sent them (null where not sent).</summary>
    public class ClientAppointmentProperties {
        public string Id { get; set; }
        public XtraScheduler.AppointmentType? AppointmentType { get; set; }
        public string Subject { get; set; }
        public string Description { get; set; }
        public string Location { get; set; }
        public DateTime? Start { get; set; }
        public TimeSpan? Duration { get; set; }
        public bool? AllDay { get; set; }
        public object LabelKey { get; set; }
        public object StatusKey { get; set; }
    }
    public class ClientSideEvents : ClientSideEventsBase { }
    /// <summary>The fields of a list's items.</summary>
    public class DataColumnInfoCollection : List<DevExpress.Data.DataColumnInfo> { }
    public class DateCellHeaderTemplateContainer { }
    /// <summary>Keeps the days of the visible interval that have appointments (of the visible resources) for a date navigator.</summary>
    public class DateNavigatorController {
        readonly HashSet<DateTime> appointmentDates = new HashSet<DateTime>();
        public DateNavigatorController(IDateNavigatorControllerOwner owner) { Owner = owner; }
        public IDateNavigatorControllerOwner Owner { get; private set; }
        public ASPxSchedulerStorage Storage { get; set; }
        public XtraScheduler.Native.InnerSchedulerControl InnerControl { get; set; }
        public ICollection<DateTime> AppointmentDates { get { return appointmentDates; } }
        protected virtual XtraScheduler.TimeZoneHelper TimeZoneHelper { get { return InnerControl == null ? null : InnerControl.TimeZoneHelper; } }
        protected virtual bool CanFillAppointmentDatesMap() { return true; }
        protected virtual bool CanObtainVisibleAppointments() { return Storage != null; }
        protected virtual XtraScheduler.TimeInterval GetVisibleInterval() { return null; }
        protected virtual XtraScheduler.ResourceBaseCollection GetVisibleResources() { return new XtraScheduler.ResourceBaseCollection(); }
        /// <summary>Marks the days of the interval on which an appointment of the storage falls.</summary>
        protected virtual void PopulateAppointmentDatesMap(XtraScheduler.TimeInterval filterInterval, XtraScheduler.ResourceBaseCollection visibleResources) {
            foreach(XtraScheduler.Appointment apt in Storage.GetAppointments(filterInterval, false))
                for(DateTime day = apt.Start.Date; day < apt.End || day == apt.Start.Date; day = day.AddDays(1)) appointmentDates.Add(day);
        }
        protected internal virtual void SubscribeEvents() { }
        protected internal virtual void UnsubscribeEvents() { }
        public bool CanUpdateAppointmentDatesMap() { return CanObtainVisibleAppointments(); }
        public void UpdateAppointmentDatesMapCore() {
            appointmentDates.Clear();
            if(!CanUpdateAppointmentDatesMap() || !CanFillAppointmentDatesMap()) return;
            XtraScheduler.TimeInterval interval = GetVisibleInterval();
            if(interval != null) PopulateAppointmentDatesMap(interval, GetVisibleResources());
        }
    }
    public class DayViewStylesHelper : StylesHelper {
        public DayViewStylesHelper(SchedulerViewBase view, Rendering.ISchedulerWebViewInfoBase viewInfo, ASPxSchedulerStylesBase controlStyles) : base(view, viewInfo, controlStyles) { }
        /// <summary>The time marker's style: the day view's default.</summary>
        public AppearanceStyle GetTimeMarkerStyle() {
            DayViewStyles styles = InnerStyles as DayViewStyles;
            return styles != null ? styles.GetDefaultTimeMarkerStyle() : new AppearanceStyle();
        }
    }
    public enum DialogFieldEditorType { CalendarPopup, CheckColumEditor, ComboBox, ComboBoxEdit, Hidden, RadioButtonList, TextBox }
    /// <summary>Where a form's default inputs are found: directly in its template container, by id.</summary>
    public class FormCallbackCommandHelper {
        public FormCallbackCommandHelper(string formPath) { FormPath = formPath; }
        public string FormPath { get; private set; }
        public static string GetDefaultInputPath(string id, string idSeparator) { return id; }
    }
    public class GroupSeparatorStyle : AppearanceStyle { }
    /// <summary>The captions of a view's headers: dates, days of the week and time scales in the current culture.</summary>
    public class HeaderCaptionFormatProviderBase {
        static System.Globalization.DateTimeFormatInfo Format { get { return System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat; } }
        public virtual string GetDayColumnHeaderCaption(IHeaderCaptionServiceObject header) { return header.Interval.Start.ToString("ddd d", Format); }
        public virtual string GetDayOfWeekHeaderCaption(IDayOfWeekHeaderCaptionServiceObject header) { return Format.GetDayName(header.DayOfWeek); }
        public virtual string GetHorizontalWeekCellHeaderCaption(IHeaderCaptionServiceObject header) { return header.Interval.Start.ToString("d MMM", Format); }
        public virtual string GetVerticalWeekCellHeaderCaption(IHeaderCaptionServiceObject header) { return header.Interval.Start.ToString("dddd, d MMMM", Format); }
        public virtual string GetTimeScaleHeaderCaption(ITimeScaleHeaderCaptionServiceObject header) { return header.Interval.Start.ToString("t", Format); }
        public virtual string GetDayOfWeekAbbreviatedHeaderCaption(IDayOfWeekHeaderCaptionServiceObject header) { return Format.GetAbbreviatedDayName(header.DayOfWeek); }
    }
    public class HorizontalResourceHeaderStyle : AppearanceStyle { }
    public interface IASPxDateNavigatorControllerOwner {
        bool IsAppointmentDatesHighlightEnabled();
        XtraScheduler.TimeInterval GetCalendarVisibleInterval();
    }
    public interface IAgendaCustomHeaderTextProvider {
        List<object> GetTexts(XtraScheduler.TimeInterval interval);
    }
    public interface IAgendaCustomSpecificHeaderTextProvider : IAgendaCustomHeaderTextProvider {
        List<object> GetTextsCore(XtraScheduler.TimeInterval interval);
        string HeaderOrientationKey { get; }
    }
    public interface IAgendaHorizontalDateHeaderCaptionService {
        string GetDayCaption(DateTime date);
        string GetYearCaption(DateTime date);
    }
    public interface IAgendaHorizontalDateHeaderToolTipService {
        string GetDayToolTip(DateTime date);
        string GetYearToolTip(DateTime date);
    }
    public interface IAgendaVerticalDateHeaderCaptionService {
        string GetDateCaption(DateTime date);
        string GetDayOfWeekCaption(DateTime date);
        string GetMonthOfYearCaption(DateTime date);
    }
    public interface IAgendaVerticalDateHeaderToolTipService {
        string GetDateToolTip(DateTime date);
        string GetDayOfWeekToolTip(DateTime date);
        string GetMonthOfYearToolTip(DateTime date);
    }
    public interface IAppointmentItemsRenderResultCollection<TItem> : IRenderResultCollection<TItem> {
        List<int> GetItemsKeys(IList<TItem> itemsKeys);
    }
    public interface IAppointmentRenderItemsCategory : IRenderItemsCategory {
        void GenerateItems(AppointmentControl aptControl);
        List<int> GetItemsKeys(AppointmentControl aptControl);
    }
    public interface IAppointmentRenderItemsCategoryCollection {
        void GenerateItems(AppointmentControl aptControl);
        void GenerateScript(System.Text.StringBuilder sb, string localVarName);
        List<int> GetItemsKeys(AppointmentControl aptControl);
        void AppendCallbackResult(Hashtable result, Hashtable itemsCheckSums);
        void AppendCheckSumsCallbackResult(Hashtable result, Hashtable itemsCheckSums);
    }
    public interface ICommonRenderItemsCategory : IRenderItemsCategory {
        void GenerateItems();
    }
    public interface IContinuousCellsInfosCalculator { }
    public interface IDateNavigatorCalendar {
        DateTime TodayDate { get; set; }
        DateTime FirstDate { get; }
        DateTime LastDate { get; }
        CalendarProperties Properties { get; }
    }
    public interface IDateNavigatorCalendarProperties { }
    public interface IDateNavigatorControllerOwner { }
    public interface IDayOfWeekHeaderCaptionServiceObject {
        DayOfWeek DayOfWeek { get; }
        XtraScheduler.Resource Resource { get; }
    }
    public interface IDefaultRenderItemsCategoryCollection {
        void GenerateItems();
        void GenerateScript(System.Text.StringBuilder sb, string localVarName);
        void AppendCallbackResult(Hashtable result, Hashtable itemsCheckSums);
        void AppendCheckSumsCallbackResult(Hashtable result, Hashtable itemsCheckSums);
    }
    public interface IDialogMetadata {
        string HeaderText { get; }
    }
    public interface IGotoDateDialogViewModel : IDialogViewModelBase {
        DateTime Date { get; set; }
        int ViewType { get; set; }
    }
    public interface IHeaderCaptionService {
        string GetDayColumnHeaderCaption(object item);
        string GetDayOfWeekHeaderCaption(object item);
        string GetHorizontalWeekCellHeaderCaption(object item);
        string GetVerticalWeekCellHeaderCaption(object item);
        string GetTimeScaleHeaderCaption(object item);
    }
    public interface IHeaderCaptionServiceObject {
        XtraScheduler.TimeInterval Interval { get; }
        XtraScheduler.Resource Resource { get; }
    }
    public interface IPrivateFieldOwner {
        List<string> PrivateFields { get; }
    }
    public interface IRecurrentAppointmentDeleteDialogViewModel : IDialogViewModelBase {
        int Action { get; set; }
    }
    public interface IRecurrentAppointmentEditDialogViewModel : IDialogViewModelBase {
        int Action { get; set; }
    }
    public interface IRenderItemsCategory {
        int CategoryKey { get; }
        string GetItemsCheckSum();
        ICollection GetItemsRenderResult();
    }
    public interface IRenderItemsCategoryCollection { }
    public interface IRenderResultCollection<T> {
        void AddItems(IList<T> items);
        string GetItemsCheckSum();
        ICollection GetItemsRenderResult();
    }
    public interface ISchedulerCallbackCommandManager {
        ISchedulerCallbackCommand GetCallbackCommand(CallbackCommandInfoBase commandInfo);
        bool IsCustomCommand(CallbackCommandInfoBase commandInfo);
    }
    public interface ISchedulerMappingFieldChecker {
        bool HasFields();
        bool Contains(string field);
    }
    public interface ITimeScaleHeaderCaptionServiceObject {
        XtraScheduler.TimeInterval Interval { get; }
        TimeSpan Scale { get; }
    }
    public interface ITimeZoneHost {
        TimeZoneInfo TimeZone { get; }
    }
    public interface IViewInfoTextItem { }
    public interface IWebCellContainer { }
    public interface IWebSchedulerDataProvider {
        object GetLastInsertedId();
    }
    /// <summary>A cell of a view's layout: the table cell it renders as.</summary>
    public interface IWebTimeCell {
        TableCell ContentCell { get; }
    }
    public interface IWebViewInfo { }
    public class LeftTopCornerStyle : AppearanceStyle { }
    /// <summary>Reads the rows (list items) of a list source by field.</summary>
    public class ListSourceDataController {
        IList list;
        PropertyDescriptorCollection properties;
        protected virtual bool IsDetailDescriptorAllow { get { return true; } }
        public bool AllowNew { get { return list != null && !list.IsReadOnly && !list.IsFixedSize; } }
        public bool AllowRemove { get { return list != null && !list.IsReadOnly && !list.IsFixedSize; } }
        public bool AllowEdit { get { return list != null && !list.IsReadOnly; } }
        /// <summary>Takes the items of the data source (a list source's list, a list, or any sequence copied into a list).</summary>
        public void SetListSource(object context, IEnumerable data, string dataMember) {
            IListSource listSource = data as IListSource;
            list = listSource != null ? listSource.GetList() : data as IList ?? new ArrayList(data.Cast<object>().ToList());
            ITypedList typed = list as ITypedList;
            properties = typed != null ? typed.GetItemProperties(null) : list.Count > 0 ? TypeDescriptor.GetProperties(list[0]) : new PropertyDescriptorCollection(null);
        }
        public DataColumnInfoCollection Columns {
            get {
                DataColumnInfoCollection result = new DataColumnInfoCollection();
                if(properties != null) foreach(PropertyDescriptor property in properties) if(IsDetailDescriptorAllow || !typeof(IList).IsAssignableFrom(property.PropertyType)) result.Add(new DevExpress.Data.DataColumnInfo(property, true));
                return result;
            }
        }
        public int ListSourceRowCount { get { return list == null ? 0 : list.Count; } }
        public object GetRowValue(int rowIndex, string fieldName) {
            object row = list[rowIndex];
            PropertyDescriptor property = properties == null ? null : properties.Find(fieldName, false);
            return property == null ? null : property.GetValue(row);
        }
    }
    /// <summary>Token names of the mapped fields (for the insert and update statements a host writes), by field.</summary>
    public class MappingsTokenInfos : Dictionary<string, TokenInfoDictionary> { }
    public class MasterControlDefaultImplementation { }
    public class MergingContainerBase { }
    public class MoreButtonStyle : AppearanceStyle { }
    public enum ResourceColorFillArea { TimeCells, Cell, Header, All }
    public class ResourceHeaderContentLayoutCalculatorBase { }
    public class ResourceHeaderContentLayoutResult { }
    public class ResourceNavigatorButton : ASPxButton {
        public ImageProperties Image { get; } = new ImageProperties();
    }
    public enum ResourceNavigatorMode { Pager, Tokens }
    public class RightTopCornerStyle : AppearanceStyle { }
    /// <summary>The colours of a resource's cells and header.</summary>
    public class SchedulerColorSchema {
        public SchedulerColorSchema() : this(System.Drawing.Color.FromArgb(0xE6, 0xEE, 0xF8)) { }
        public SchedulerColorSchema(System.Drawing.Color baseColor) {
            BaseColor = baseColor;
            CellLight = Blend(baseColor, 0.6); Cell = baseColor;
            CellLightBorder = Blend(baseColor, -0.1); CellBorder = Blend(baseColor, -0.2);
            CellLightBorderDark = Blend(baseColor, -0.3); CellBorderDark = Blend(baseColor, -0.4);
            ResourceHeaderBackground = Blend(baseColor, -0.1); ResourceHeaderText = System.Drawing.Color.Black;
        }
        /// <summary>Towards white (amount above 0) or black (below 0).</summary>
        static System.Drawing.Color Blend(System.Drawing.Color color, double amount) {
            Func<int, int> channel = c => amount >= 0 ? (int)(c + (255 - c) * amount) : (int)(c * (1 + amount));
            return System.Drawing.Color.FromArgb(channel(color.R), channel(color.G), channel(color.B));
        }
        public System.Drawing.Color BaseColor { get; private set; }
        public System.Drawing.Color CellLight { get; set; }
        public System.Drawing.Color Cell { get; set; }
        public System.Drawing.Color CellLightBorderDark { get; set; }
        public System.Drawing.Color CellBorderDark { get; set; }
        public System.Drawing.Color CellLightBorder { get; set; }
        public System.Drawing.Color CellBorder { get; set; }
        public System.Drawing.Color ResourceHeaderBackground { get; set; }
        public System.Drawing.Color ResourceHeaderText { get; set; }
    }
    /// <summary>Holds back DataBound while a group of selects runs; remembers that it was raised meanwhile.</summary>
    public class SchedulerDataBoundLocker {
        readonly ASPxSchedulerDataWebControlBase control;
        int lockCount;
        public SchedulerDataBoundLocker(ASPxSchedulerDataWebControlBase control) { this.control = control; }
        public bool Locked { get { return lockCount > 0; } }
        public bool DataBoundRaised { get; private set; }
        public void BeginUpdate() { if(lockCount++ == 0) DataBoundRaised = false; }
        /// <summary>At the last EndUpdate, raises the DataBound that was held back (once).</summary>
        public void EndUpdate() {
            if(lockCount == 0 || --lockCount > 0 || !DataBoundRaised) return;
            DataBoundRaised = false;
            control.ProtectedRaiseDataBound();
        }
        public void SetOnDataBoundRaised() { DataBoundRaised = true; }
    }
    public enum SchedulerFormVisibility { FillControlArea, PopupWindow, None }
    /// <summary>A table of a view's layout; CreateTable makes the web table it renders as.</summary>
    public class SchedulerTable {
        public Table CreateTable() { return new Table { CssClass = "dxsc-table" }; }
    }
    public enum ScrollBarMode { Auto }
    public class SelectionBarTemplateContainer { }
    /// <summary>The styles of a view's elements: the view's styles over the control's.</summary>
    public class StylesHelper {
        readonly SchedulerViewBase view;
        readonly ASPxSchedulerStylesBase controlStyles;
        public StylesHelper(SchedulerViewBase view, Rendering.ISchedulerWebViewInfoBase viewInfo, ASPxSchedulerStylesBase controlStyles) { this.view = view; ViewInfo = viewInfo; this.controlStyles = controlStyles; }
        public static StylesHelper Create(SchedulerViewBase view, Rendering.ISchedulerWebViewInfoBase viewInfo, ASPxSchedulerStylesBase styles) {
            if(view is AgendaView) return new XtraScheduler.AgendaViewStylesHelper(view, viewInfo, styles);
            if(view is MonthView) return new Internal.MonthViewStylesHelper(view, viewInfo, styles);
            if(view is FullWeekView) return new Internal.FullWeekViewStylesHelper(view, viewInfo, styles);
            if(view is WorkWeekView) return new Internal.WorkWeekViewStylesHelper(view, viewInfo, styles);
            if(view is WeekView) return new Internal.WeekViewStylesHelper(view, viewInfo, styles);
            if(view is DayView) return new DayViewStylesHelper(view, viewInfo, styles);
            return new StylesHelper(view, viewInfo, styles);
        }
        public SchedulerViewBase View { get { return view; } }
        public Rendering.ISchedulerWebViewInfoBase ViewInfo { get; private set; }
        protected internal virtual ASPxSchedulerStylesBase InnerStyles { get { return view != null ? view.InnerStyles : controlStyles; } }
        public SchedulerColorSchemaCollection ResourceColorSchemas { get { return view != null && view.Control != null ? view.Control.ResourceColorSchemas : null; } }
        public virtual AppearanceStyleBase GetStyle(WebElementType type, XtraScheduler.Drawing.ITimeCell timeCell, bool isAlternate) {
            AppearanceStyleBase result = new AppearanceStyleBase();
            if(view != null && view.Control != null) view.Control.RaiseCustomizeElementStyle(result, type, timeCell, isAlternate);
            return result;
        }
        public HeaderStyle CreateHeaderStyle() { return new HeaderStyle(); }
        public AppointmentInnerBordersStyle GetAppointmentInnerBordersStyle() {
            AppointmentInnerBordersStyle result = new AppointmentInnerBordersStyle();
            if(controlStyles != null) result.CopyFrom(controlStyles.AppointmentInnerBorders);
            return result;
        }
        public AppointmentHorizontalSeparatorStyle GetAppointmentHorizontalSeparatorStyle() { return new AppointmentHorizontalSeparatorStyle(); }
        /// <summary>The more button's style: the view's default, then the view's and the control's MoreButton style over it.</summary>
        public AppearanceStyle GetMoreButtonStyle() {
            ASPxSchedulerStylesBase styles = InnerStyles;
            AppearanceStyle result = styles != null ? (AppearanceStyle)styles.GetDefaultMoreButtonStyle() : new MoreButtonStyle();
            if(controlStyles != null && controlStyles.MoreButton != null) result.CopyFrom(controlStyles.MoreButton);
            if(styles != null && styles != controlStyles && styles.MoreButton != null) result.CopyFrom(styles.MoreButton);
            return result;
        }
        /// <summary>The time marker line's style: the view's default.</summary>
        public AppearanceStyle GetTimeMarkerLineStyle() {
            ASPxSchedulerStylesBase styles = InnerStyles ?? controlStyles;
            return styles != null ? styles.GetDefaultTimeMarkerLineStyle() : new AppearanceStyle();
        }
        /// <summary>The appointment style of the control, then of the view, over each other.</summary>
        public AppearanceStyleBase GetAppointmentStyle() {
            AppearanceStyleBase result = new AppointmentStyle();
            if(controlStyles != null) result.CopyFrom(controlStyles.Appointment);
            if(view != null && view.InnerStyles != controlStyles) result.CopyFrom(view.InnerStyles.Appointment);
            return result;
        }
    }
    public class TimeRulerHoursItemTemplateContainer { }
    public class TimeRulerMinuteItemTemplateContainer { }
    public class TokenInfoDictionary : Dictionary<string, XtraScheduler.Native.TokenInfo> { }
    public class ToolbarViewNavigatorTemplateContainer { }
    public class ToolbarViewSelectorTemplateContainer { }
    public class ToolbarViewVisibleIntervalTemplateContainer { }
    public class VerticalResourceHeaderStyle : AppearanceStyle { }
    /// <summary>A part of a view info as the client reads it, with its check sum.</summary>
    public class ViewInfoJsonWithCheckSum {
        public ViewInfoJsonWithCheckSum(List<object> json, string checkSum) { Json = json; CheckSum = checkSum; }
        public List<object> Json { get; private set; }
        public string CheckSum { get; private set; }
    }
    /// <summary>The cells of a row of a view.</summary>
    public class WebDateCellCollection : List<IWebTimeCell> { }
    /// <summary>Opens the edit form for a recurring appointment: its whole series (the pattern) or just the occurrence.</summary>
    public class WebEditRecurrentAppointmentCommand {
        readonly ASPxScheduler control;
        readonly XtraScheduler.RecurrentAppointmentAction action;
        public WebEditRecurrentAppointmentCommand(ASPxScheduler control, XtraScheduler.RecurrentAppointmentAction action) { this.control = control; this.action = action; }
        public bool CanExecute() { XtraScheduler.Appointment apt = control.GetEditedAppointment(); return apt != null && apt.IsRecurring && action != XtraScheduler.RecurrentAppointmentAction.Cancel; }
        public void Execute() {
            if(!CanExecute()) return;
            XtraScheduler.Appointment apt = control.GetEditedAppointment();
            if(action == XtraScheduler.RecurrentAppointmentAction.Series && apt.RecurrencePattern != null) control.SetEditableAppointment(apt.RecurrencePattern);
            control.ShowForm(Internal.SchedulerFormType.Appointment);
        }
    }
    public enum WebElementType { DateCellBody, DateCellHeader }
    /// <summary>The data controller of a web scheduler: it reads through the provider the control gives it.</summary>
    public class WebSchedulerDataController : XtraScheduler.Native.SchedulerDataController {
        public IWebSchedulerDataProvider DataProvider { get; private set; }
        public void Initialize(IWebSchedulerDataProvider dataProvider) { DataProvider = dataProvider; }
    }
    /// <summary>A view's layout for the client: rows (cell containers) of its visible interval per resource, the resources and
    /// the settings, each part with a check sum so the client only asks again for what changed.</summary>
    public class WebViewInfoBase<T> : Rendering.ISchedulerWebViewInfoBase {
        readonly List<T> containers = new List<T>();
        readonly List<List<T>> resourcesContainers = new List<List<T>>();
        public WebViewInfoBase(SchedulerViewBase view) { View = view; }
        public SchedulerViewBase View { get; private set; }
        SchedulerViewBase Rendering.ISchedulerWebViewInfoBase.View { get { return View; } }
        public static XtraScheduler.ResourceBaseCollection EmptyResourceCollection { get { return new XtraScheduler.ResourceBaseCollection { XtraScheduler.ResourceBase.Empty }; } }
        public virtual XtraScheduler.ResourceBaseCollection Resources { get { return View.VisibleResources.Count > 0 ? View.VisibleResources : EmptyResourceCollection; } }
        public IEnumerable<XtraScheduler.Resource> ActualResources { get { return Resources.Where(r => r != XtraScheduler.ResourceBase.Empty); } }
        public IList<T> CellContainers { get { return containers; } }
        /// <summary>The cell containers of each resource, one per visible interval.</summary>
        public IList<List<T>> ResourcesCellContainers { get { return resourcesContainers; } }
        XtraScheduler.TimeIntervalCollection visibleIntervals;
        /// <summary>The intervals a resource's containers cover (the whole visible interval unless a view splits it); made once.</summary>
        public XtraScheduler.TimeIntervalCollection VisibleIntervals { get { return visibleIntervals ?? (visibleIntervals = CreateVisibleIntervals()); } }
        protected virtual XtraScheduler.TimeIntervalCollection CreateVisibleIntervals() { return new XtraScheduler.TimeIntervalCollection { VisibleInterval }; }
        public virtual SchedulerTable CreateTable() { return new SchedulerTable(); }
        public XtraScheduler.TimeInterval VisibleInterval { get { return View.GetVisibleInterval(View.Control == null ? DateTime.Today : View.Control.Start); } }
        /// <summary>For each resource, one cell container per visible interval.</summary>
        public virtual void Create() {
            containers.Clear();
            resourcesContainers.Clear();
            XtraScheduler.TimeIntervalCollection intervals = VisibleIntervals;
            foreach(XtraScheduler.Resource resource in Resources) {
                List<T> resourceContainers = new List<T>();
                foreach(XtraScheduler.TimeInterval interval in intervals) {
                    T container = CreateCellContainer(interval, resource);
                    if(container != null) { resourceContainers.Add(container); containers.Add(container); }
                }
                resourcesContainers.Add(resourceContainers);
            }
        }
        protected internal virtual IWebViewInfo CreateAdditionalViewElements() { return new XtraScheduler.EmptyWebViewInfo(); }
        protected internal virtual ResourceHeaderContentLayoutResult CalculateResourceHeadersContentLayout() { return null; }
        protected internal virtual IWebViewInfo CreateResourceHeader(XtraScheduler.Resource resource) { return new XtraScheduler.EmptyWebViewInfo(); }
        protected internal virtual MergingContainerBase CreateMergingContainer() { return new MergingContainerBase(); }
        protected internal virtual T CreateCellContainer(XtraScheduler.TimeInterval interval, XtraScheduler.Resource resource) { return default(T); }
        protected internal virtual MergingContainerBase CreateResourceHeaderAndCellContainersMergingContainer() { return new MergingContainerBase(); }
        protected internal virtual MergingContainerBase CreateCellContainersMergingContainer() { return new MergingContainerBase(); }
        protected internal virtual IWebCellContainer GetWebCellContainer(T resourceContainer) { return resourceContainer as IWebCellContainer; }
        protected internal virtual ResourceHeaderContentLayoutCalculatorBase CreateResourceHeaderContentLayoutCalculator(ASPxSchedulerResourceHeaderOptions resourceHeaderOptions) { return null; }
        protected virtual List<object> GetCommonSettingsJsonWithCheckSums() { return new List<object> { GetVisibleIntervalsJsonWithCheckSum(), GetResourcesJsonWithCheckSum() }; }
        protected virtual List<object> GetViewSettingsJson() { return new List<object>(); }
        protected virtual List<object> GetResourcesJson() { return ActualResources.Select(r => (object)GetResourceJsonCore(r)).ToList(); }
        protected virtual List<object> GetTemplateItemsJson() { return new List<object>(); }
        protected virtual Hashtable GetCustomDateHeaders() { return GetCustomDateHeaders(Resources); }
        /// <summary>For each day of the visible interval (key: its date text): the custom captions and tool tips of its header.</summary>
        protected Hashtable GetCustomDateHeaders(XtraScheduler.ResourceBaseCollection resources) {
            Hashtable result = new Hashtable();
            XtraScheduler.TimeInterval interval = VisibleInterval;
            foreach(XtraScheduler.Resource resource in resources)
                for(DateTime day = interval.Start.Date; day < interval.End; day = day.AddDays(1)) {
                    XtraScheduler.TimeInterval dayInterval = new XtraScheduler.TimeInterval(day, day.AddDays(1));
                    string key = Internal.SchedulerWebUtils.ToJavaScriptDate(day);
                    if(!result.ContainsKey(key)) result[key] = new List<object> { GetCustomHeaderCaptions(resource, dayInterval), GetCustomHeaderToolTips(resource, dayInterval) };
                }
            return result;
        }
        protected virtual List<object> GetCustomHeaderCaptions(XtraScheduler.Resource resource, XtraScheduler.TimeInterval interval) { return new List<object>(); }
        protected virtual List<object> GetCustomHeaderToolTips(XtraScheduler.Resource resource, XtraScheduler.TimeInterval interval) { return new List<object>(); }
        public ViewInfoJsonWithCheckSum GetVisibleIntervalsJsonWithCheckSum() {
            XtraScheduler.TimeInterval interval = VisibleInterval;
            List<object> json = new List<object> { Internal.SchedulerWebUtils.ToJavaScriptDate(interval.Start), Internal.SchedulerWebUtils.ToJavaScriptDurationString(interval.Duration) };
            return new ViewInfoJsonWithCheckSum(json, HashValueBase.CalcCollectionHashString(json));
        }
        public ViewInfoJsonWithCheckSum GetResourcesJsonWithCheckSum() {
            List<object> json = GetResourcesJson();
            return new ViewInfoJsonWithCheckSum(json, HashValueBase.CalcCollectionHashString(json));
        }
        /// <summary>A resource as the client reads it: id, caption and colour.</summary>
        public List<object> GetResourceJsonCore(XtraScheduler.Resource resource) {
            return new List<object> { Internal.SchedulerIdHelper.GenerateResourceId(resource), resource.Caption, System.Drawing.ColorTranslator.ToHtml(resource.Color) };
        }
        /// <summary>Everything the client needs to draw the view: common settings, view settings, template items and date headers.</summary>
        public List<object> GetViewInfoJson() {
            return new List<object> { GetCommonSettingsJsonWithCheckSums(), GetViewSettingsJson(), GetTemplateItemsJson(), GetCustomDateHeaders() };
        }
    }
    /// <summary>Draws a view from its view info.</summary>
    /// <summary>Renders a view: a scroll container (of the given height) holding the view's table.</summary>
    public class WebViewRenderer {
        public WebViewRenderer(SchedulerViewBase view, Rendering.ISchedulerWebViewInfoBase viewInfo) { View = view; ViewInfo = viewInfo; }
        public SchedulerViewBase View { get; private set; }
        public Rendering.ISchedulerWebViewInfoBase ViewInfo { get; private set; }
        public WebControl ScrollContainer { get; private set; }
        public Table WebTable { get; private set; }
        protected virtual Table CreateViewTable() { return new Table(); }
        protected virtual void PrepareScrollContainer(WebControl container, Unit height) { if(!height.IsEmpty) container.Height = height; }
        public virtual void ApplyStyles() { }
        public WebControl CreateViewControl(Unit scrollHeight) {
            ScrollContainer = new WebControl(HtmlTextWriterTag.Div);
            WebTable = CreateViewTable();
            ScrollContainer.Controls.Add(WebTable);
            PrepareScrollContainer(ScrollContainer, scrollHeight);
            ApplyStyles();
            return ScrollContainer;
        }
    }
    public class AgendaViewWebRenderer : WebViewRenderer {
        public AgendaViewWebRenderer(AgendaView view, Rendering.ISchedulerWebViewInfoBase viewInfo) : base(view, viewInfo) { }
    }
    /// <summary>The styles of the week views: the date cells and headers.</summary>
    public class WeekViewStyles : ASPxSchedulerStylesBase {
        public WeekViewStyles(ASPxScheduler scheduler) : base(scheduler) { }
        public virtual CellBodyStyle GetDefaultDateCellBodyStyle() { return new CellBodyStyle { CssClass = "dxsc-date-cell-body-default" }; }
        public AppearanceStyle DateCellBody { get; } = new AppearanceStyle();
        public virtual HeaderStyle GetDefaultTodayCellHeaderStyle() { return new HeaderStyle { CssClass = "dxsc-today-cell-head-default" }; }
        public AppearanceStyle TodayCellHeader { get; } = new AppearanceStyle();
        public virtual HeaderStyle GetDefaultDateCellHeaderStyle() { return new HeaderStyle { CssClass = "dxsc-date-cell-head-default" }; }
        public AppearanceStyle DateCellHeader { get; } = new AppearanceStyle();
    }
}

namespace DevExpress.Web.ASPxScheduler.Internal {
    /// <summary>The scheduler's licence provider. No licence exists: every request is refused.</summary>
    public class ASPxSchedulerLicenseProvider : System.ComponentModel.LicenseProvider {
        public override System.ComponentModel.License GetLicense(System.ComponentModel.LicenseContext context, Type type, object instance, bool allowExceptions) {
            if(allowExceptions) throw new System.ComponentModel.LicenseException(type, instance, "No licence for " + type.Name + ".");
            return null;
        }
    }
}


namespace DevExpress.Web.ASPxScheduler.Rendering {
    public interface ISchedulerWebViewInfoBase {
        void Create();
        SchedulerViewBase View { get; }
        /// <summary>The table the view's layout renders as.</summary>
        SchedulerTable CreateTable();
    }
}

namespace DevExpress.Web.ASPxScheduler.Localization {
    public enum ASPxSchedulerStringId { Agenda_NoAppointmentsToDisplay, Caption_Day, Caption_Days, Caption_DeleteRecurrentApt, Caption_EndDate, Caption_Every, Caption_EveryWeekday, Caption_GotoDate, Caption_Months, Caption_Occurrences, Caption_Of, Caption_OfEvery, Caption_OpenRecurrentApt, Caption_RecurEvery, Caption_RecurrenceRange_EndBy, Caption_RecurrenceRange_NoEndDate, Caption_RecurrenceRange_OccurrenceCount, Caption_RecurrenceType_Daily, Caption_RecurrenceType_Monthly, Caption_RecurrenceType_Weekly, Caption_RecurrenceType_Yearly, Caption_ShowMore, Caption_The, Caption_WeeksOn, Form_ButtonCancel, Form_ButtonDelete, Form_ButtonDismiss, Form_ButtonDismissAll, Form_ButtonOk, Form_ButtonOpenItem, Form_ButtonSnooze, Form_ConfirmDelete, Form_ConfirmEdit, Form_Date, Form_Occurrence, Form_Recurrence, Form_Series, Form_ShowIn, Form_SnoozeInfo, Resources_ShowFilterWindow, AppointmentToolTip_LoadingMsg, AptDialogButonCancel, AptDialogButonDelete, AptDialogButonOk, EditFormMonthlyOptionDateOfEachMonthLabel, EditFormMonthlyOptionWeekdayOfEachMonthLabel, EditFormRecurrencePatternEveryLabel, EditFormRecurrencePatternEveryWeekdayLabel, EditFormRecurrenceRangeEndAfterLabel, EditFormRecurrenceRangeEndByLabel, EditFormRecurrenceRangeGroupBoxText, EditFormRecurrenceRangeNoEndDateLabel, FlyoutPopup_DeleteButtonText, FlyoutPopup_EditButtonText, InplaceEditor_CancelButton, InplaceEditor_EditFormButton, InplaceEditor_SaveButton, MessageBoxNoButtonText, MessageBoxYesButtonText, NoViewsDefinedMessage, ReminderFormButtonDismiss, ReminderFormButtonDismissAll, ReminderFormButtonOpenItem, ReminderFormButtonSnooze, ShowDetailInformationLink, Today }
    /// <summary>The scheduler's texts: the id's words after its group prefix, split at capitals.</summary>
    public static class ASPxSchedulerLocalizer {
        /// <summary>The months of the year by name, with their numbers (1 to 12) as values.</summary>
        public static List<DevExpress.Web.ListEditItem> GetMonthsItems() {
            System.Globalization.DateTimeFormatInfo format = System.Globalization.CultureInfo.CurrentUICulture.DateTimeFormat;
            List<DevExpress.Web.ListEditItem> result = new List<DevExpress.Web.ListEditItem>();
            for(int month = 1; month <= 12; month++) result.Add(new DevExpress.Web.ListEditItem(format.GetMonthName(month), month));
            return result;
        }
        /// <summary>
        /// Unlike the library's localizer, which looks up each id's text in its localized string
        /// tables for the current UI culture, this one builds the text from the enum member's name
        /// alone. Every culture therefore gets the same English-like words, and an id's text
        /// changes only when the member is renamed.
        /// </summary>
        public static string GetString(ASPxSchedulerStringId id) {
            string name = id.ToString();
            int underscore = name.IndexOf('_');
            if(underscore >= 0) name = name.Substring(underscore + 1);
            return DevExpress.Web.Internal.CommonUtils.SplitPascalCaseString(name.Replace("_", " "));
        }
    }
}

namespace DevExpress.Web.ASPxScheduler.Dialogs {
    /// <summary>How a dialog field is shown: its editor, caption and help text ids (resolved through GetLocalizedString).</summary>
    public class DialogFieldViewSettingsAttribute : Attribute {
        public DialogFieldEditorType EditorType { get; set; }
        public bool ShowHelpTextInsideEditor { get; set; }
        protected Enum CaptionStringIdBase { get; set; }
        protected Enum HelpTextStringIdBase { get; set; }
        protected virtual string GetLocalizedString(Enum value) { return value != null ? value.ToString() : null; }
        string caption;
        /// <summary>The caption: the one given, else the text of the caption's string id.</summary>
        public string Caption { get { return caption ?? (CaptionStringIdBase != null ? GetLocalizedString(CaptionStringIdBase) : null); } set { caption = value; } }
        public string HelpText { get { return HelpTextStringIdBase != null ? GetLocalizedString(HelpTextStringIdBase) : null; } }
    }
}

namespace DevExpress.XtraScheduler.Utils {
    /// <summary>The toolbox tab that a scheduler control is listed under at design time.</summary>
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class ToolboxTabNameAttribute : Attribute {
        public ToolboxTabNameAttribute(string tabName) { TabName = tabName; }
        public string TabName { get; private set; }
    }
}

namespace DevExpress.Web.ASPxScheduler.Services.Internal {
    using DevExpress.Web.Internal.LayoutBuilder;
    public interface ISchedulerRenderService {
        object GetAppointmentImageRenderResult(global::DevExpress.Web.ASPxScheduler.Drawing.AppointmentImageItem appointmentImageItem);
        global::DevExpress.Web.ASPxScheduler.Drawing.AppointmentImageInfoCollection CreateAppointmentImageCollection(global::DevExpress.Web.ASPxScheduler.Drawing.AppointmentImageProvider appointmentImageProvider);
        System.Web.UI.WebControls.WebControl CreateClockImageItem(global::DevExpress.Web.ASPxScheduler.Drawing.HorizontalAppointmentContentLayoutCalculator aptCalculator, DateTime time);
        string GetViewScrollCssClassName();
        void AddResourceStyles(List<object> clientProperties, XtraScheduler.Resource resource, global::DevExpress.Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase view);
        MenuItem CreateMenuItem();
        ASPxPopupMenu CreatePopupMenu(bool setParentSkinOwner);
        global::DevExpress.Web.ASPxScheduler.Internal.IControlBlockImplementation GetControlBlockImplementation();
        IDialogCallbackPanel CreateDialogCallbackPanel();
        IDialogFormLayout CreateDialogFormLayout();
        ILayoutBuilderControlProvider CreateDialogLayoutBuilderControlProvider(DialogControl dialogControl);
        void PrepareCommandMenuItem(MenuItem item, XtraScheduler.Commands.SchedulerCommand command);
        bool UseImmutableDialogIDs { get; }
    }
}

namespace DevExpress.Web.ASPxScheduler.Internal {
    /// <summary>How a control block wraps its content: its root tag, its content control, and how it shows or hides it.</summary>
    public interface IControlBlockImplementation {
        void CollapseContent(WebControl el);
        void CreateContentControl(WebControl el);
        void EnsureHierarchyIsValid(WebControl el);
        WebControl GetContentControl(WebControl owner);
        HtmlTextWriterTag GetTagKey();
        bool HasRootTag();
        void SetBlockVisibility(WebControl contentControl, bool visible);
    }
}

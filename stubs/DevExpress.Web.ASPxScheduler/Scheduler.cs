// Stand-in for the web scheduler's own core that fragment 004 uses and does not hold: the control, storage, views, styles, templates,
// dialogs, render and callback helpers; compiled into 004's assembly because it and 004's classes use each other.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxScheduler {
    public class ASPxDateNavigatorBase : ASPxWebControl {
        public DateNavigatorProperties PropertiesInternal { get; set; }
    }
    /// <summary>The base of the web scheduler's views (day, week, month, timeline, agenda): their options, styles and templates.</summary>
    public class SchedulerViewBase : StateManager {
        protected virtual int DefaultViewSelectorItemAdaptivePriority { get; }
        public virtual XtraScheduler.SchedulerViewType Type { get; }
        public virtual string MoreButtonHTML { get; set; }
        protected internal virtual XtraScheduler.Native.InnerSchedulerViewBase CreateInnerView() { return default(XtraScheduler.Native.InnerSchedulerViewBase); }
        protected internal virtual Internal.ViewFactoryHelper CreateFactoryHelper() { return default(Internal.ViewFactoryHelper); }
        protected internal virtual ASPxSchedulerStylesBase CreateStyles() { return default(ASPxSchedulerStylesBase); }
        protected internal virtual SchedulerTemplates CreateTemplates() { return default(SchedulerTemplates); }
        protected virtual AspLayoutContextBase CreateLayoutContext() { return default(AspLayoutContextBase); }
        protected internal virtual AppointmentDisplayOptions CreateAppointmentDisplayOptionsCore() { return default(AppointmentDisplayOptions); }
        public virtual void Assign(SchedulerViewBase source) { }
        protected internal virtual void Initialize() { }
        protected internal virtual void Reset() { }
        public SchedulerViewBase(ASPxScheduler control) { }
        public XtraScheduler.Native.InnerAgendaView InnerView { get; set; }
        public ASPxAgendaViewAppointmentDisplayOptions AppointmentDisplayOptionsInternal { get; set; }
        public AgendaViewTemplates InnerTemplates { get; set; }
        public AgendaViewStyles InnerStyles { get; set; }
        public TimeSpan NavigationButtonAppointmentSearchInterval { get; set; }
        public XtraScheduler.Native.NavigationButtonVisibility NavigationButtonVisibility { get; set; }
        public int ResourcesPerPage { get; set; }
        public bool ShowMoreButtons { get; set; }
    }
    public class ASPxScheduler : ASPxWebControl {
        public object ResourceColorSchemas { get; set; }
        public object Images { get; set; }
        public XtraScheduler.Appointment GetEditedAppointment() { return default(XtraScheduler.Appointment); }
        public object Storage { get; set; }
        public object OptionsForms { get; set; }
        public object Services { get; set; }
        public object InnerControl { get; set; }
        public object Selection { get; set; }
        public int ActiveViewType { get; set; }
        public object ReminderState { get; set; }
        public void RaiseInitClientAppointment(XtraScheduler.Appointment appointment, Dictionary<string, object> result) { }
        public object Views { get; set; }
        public bool CanGenerateStyleSheetForEntityStyles() { return default(bool); }
        public object GetLabelColor(object labelKey) { return default(object); }
    }
    public class ASPxResourceNavigator : ASPxWebControl {
        public bool AllowSelectorShowResourceColor() { return default(bool); }
        public object Properties { get; set; }
        public object Styles { get; set; }
        public object Images { get; set; }
    }
    public enum ASPxSchedulerChangeAction { NotifyResourceIntervalChanged, RenderNavigationButtons }
    public class ASPxSchedulerControlBlock {
        public virtual string ContentControlID { get; }
        public virtual ASPxSchedulerChangeAction RenderActions { get; }
        protected internal virtual void CreateControlHierarchyCore(Control parent) { }
        protected internal virtual void FinalizeCreateControlHierarchyCore(Control parent) { }
        protected internal virtual void PrepareControlHierarchyCore() { }
        public bool IsBlockVisible { get; set; }
        public void SetupRelatedControl(ASPxResourceNavigator resourceNavigator) { }
        public object Owner { get; set; }
        public ASPxSchedulerControlBlock(ASPxScheduler owner) { }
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
    public class ASPxSchedulerServices {
        public object GetService(Type arg0) { return default(object); }
    }
    public class ASPxSchedulerStorage {
        public object Appointments { get; set; }
        public object GetAppointments(XtraScheduler.TimeInterval fetchInterval, bool arg1) { return default(object); }
        public object Resources { get; set; }
        public XtraScheduler.Appointment CreateAppointment(object value) { return default(XtraScheduler.Appointment); }
        public object AppointmentDataProvider { get; set; }
        public event ASPxSchedulerDataInsertingEventHandler AppointmentRowInserting;
        public event ASPxSchedulerDataInsertedEventHandler AppointmentRowInserted;
        public event ASPxSchedulerDataUpdatingEventHandler AppointmentRowUpdating;
        public event ASPxSchedulerDataUpdatedEventHandler AppointmentRowUpdated;
        public event ASPxSchedulerDataDeletingEventHandler AppointmentRowDeleting;
        public event ASPxSchedulerDataDeletedEventHandler AppointmentRowDeleted;
        public event EventHandler AppointmentCollectionLoaded;
        public event EventHandler AppointmentCollectionCleared;
        public event XtraScheduler.CancelListChangedEventHandler AppointmentCollectionAutoReloading;
        public event XtraScheduler.PersistentObjectCancelEventHandler AppointmentInserting;
        public event XtraScheduler.PersistentObjectsEventHandler AppointmentsInserted;
        public object TimeZoneEngine { get; set; }
        public event XtraScheduler.PersistentObjectCancelEventHandler AppointmentChanging;
        public event XtraScheduler.PersistentObjectsEventHandler AppointmentsChanged;
        public event XtraScheduler.PersistentObjectCancelEventHandler AppointmentDeleting;
        public event XtraScheduler.PersistentObjectsEventHandler AppointmentsDeleted;
        public event XtraScheduler.PersistentObjectCancelEventHandler FilterAppointment;
        public event EventHandler<XtraScheduler.ReminderCancelEventArgs> FilterReminderAlert;
        public event EventHandler ResourceCollectionLoaded;
        public event EventHandler ResourceCollectionCleared;
        public event XtraScheduler.CancelListChangedEventHandler ResourceCollectionAutoReloading;
        public event XtraScheduler.PersistentObjectCancelEventHandler ResourceInserting;
        public event XtraScheduler.PersistentObjectsEventHandler ResourcesInserted;
        public event XtraScheduler.PersistentObjectCancelEventHandler ResourceChanging;
        public event XtraScheduler.PersistentObjectsEventHandler ResourcesChanged;
        public event XtraScheduler.PersistentObjectCancelEventHandler ResourceDeleting;
        public event XtraScheduler.PersistentObjectsEventHandler ResourcesDeleted;
        public event XtraScheduler.PersistentObjectCancelEventHandler FilterResource;
        public event XtraScheduler.ReminderEventHandler ReminderAlert;
        public event XtraScheduler.FetchAppointmentsEventHandler FetchAppointments;
        public object GetFilteredResources(bool arg0) { return default(object); }
        public event EventHandler AfterFetchAppointments;
        public void BeginUpdate() { }
        public void EndUpdate() { }
        public void Dispose() { }
        public XtraScheduler.ResourceBaseCollection GetVisibleResources(bool arg0) { return default(XtraScheduler.ResourceBaseCollection); }
        public object GetAppointmentDatesCore(XtraScheduler.TimeInterval fetchDatesInterval, Internal.StorageFetchAppointmentDates arg1, XtraScheduler.Native.AppointmentResourcesMatchFilter filter) { return default(object); }
        public object GetLastInsertedId() { return default(object); }
        public void RaiseAppointmentRowInserting(ASPxSchedulerDataInsertingEventArgs e) { }
        public void RaiseAppointmentRowInserted(ASPxSchedulerDataInsertedEventArgs e) { }
        public void RaiseAppointmentRowUpdating(ASPxSchedulerDataUpdatingEventArgs e) { }
        public void RaiseAppointmentRowUpdated(ASPxSchedulerDataUpdatedEventArgs e) { }
        public void RaiseAppointmentRowDeleting(ASPxSchedulerDataDeletingEventArgs e) { }
        public void RaiseAppointmentRowDeleted(ASPxSchedulerDataDeletedEventArgs e) { }
        public DataSourceView GetAppointmentData() { return default(DataSourceView); }
        public object CreateAppointmentExternalFilterPredicate() { return default(object); }
        public object ResourceSharing { get; set; }
        public ASPxSchedulerStorage(ASPxSchedulerDataWebControlBase arg0) { }
    }
    public class ASPxSchedulerStorageControl {
        public Internal.ReminderState ReminderState { get; set; }
        public ASPxSchedulerStorage Storage { get; set; }
        public XtraScheduler.TimeZoneHelper TimeZoneHelper { get; set; }
        public XtraScheduler.Native.WorkDaysCollection WorkDays { get; set; }
    }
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
        public ASPxSchedulerStylesBase(ASPxScheduler scheduler) { }
        public StateBag ReadOnlyViewState { get; set; }
    }
    public enum AdjustColorMode { }
    public class AgendaAppointmentCellStyle {
        public void CopyFrom(object arg0) { }
    }
    public class AgendaAppointmentEndArrowIconCellItem {
        public void RefreshStyle(AgendaAppointmentCellStyle endArrowCellStyle) { }
    }
    public class AgendaAppointmentIconCellItem {
        public void RefreshStyle(AgendaAppointmentCellStyle iconCellStyle) { }
    }
    public class AgendaAppointmentMainContentCellItem {
        public void RefreshStyle(AgendaAppointmentCellStyle mainContentCellStyle) { }
    }
    public class AgendaAppointmentResourceCellItem {
        public void RefreshStyle(AgendaAppointmentCellStyle resourceCellStyle) { }
    }
    public class AgendaEmptyCellStyle {
        public void CopyFrom(AgendaEmptyCellStyle emptyCell) { }
    }
    public class AgendaHorizontalDateHeaderStyles {
        public void CopyFrom(AgendaHorizontalDateHeaderStyles horizontalDateHeader) { }
        public AgendaHorizontalDateHeaderStyles(ASPxScheduler scheduler) { }
    }
    public enum AgendaIconCellVisibility { AnyIconShown }
    public enum AgendaResourceLocation { Auto }
    public class AgendaStylesBase : StylesBase {
        public AgendaStylesBase(ISkinOwner owner) { }
    }
    public class AgendaTodayHorizontalDateHeaderStyles {
        public void CopyFrom(AgendaTodayHorizontalDateHeaderStyles todayHorizontalDateHeader) { }
        public AgendaTodayHorizontalDateHeaderStyles(ASPxScheduler scheduler) { }
    }
    public class AgendaTodayVerticalDateHeaderStyles {
        public void CopyFrom(AgendaTodayVerticalDateHeaderStyles todayVerticalDateHeader) { }
        public AgendaTodayVerticalDateHeaderStyles(ASPxScheduler scheduler) { }
    }
    public class AgendaVerticalDateHeaderStyles {
        public void CopyFrom(AgendaVerticalDateHeaderStyles verticalDateHeader) { }
        public AgendaVerticalDateHeaderStyles(ASPxScheduler scheduler) { }
    }
    public class AgendaViewAppointmentDisplayOptions {
        public virtual void Assign(Utils.Controls.BaseOptions options) { }
        protected internal virtual void ResetCore() { }
        public int AppointmentHeight { get; set; }
        public void OnChanged(Utils.Controls.BaseOptionChangedEventArgs arg0) { }
        public AdjustColorMode AutoAdjustForeColor { get; set; }
        public int SubjectAreaHeight { get; set; }
        public bool AllowMultiLineSubject { get; set; }
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }
    public class AgendaViewStylesJSONHelper {
        public List<object> GetTemplatesJson() { return default(List<object>); }
        public AgendaViewStylesJSONHelper(AgendaView view, Internal.WebAgendaViewInfo arg1, object styles) { }
    }
    public class AgendaViewTemplates { }
    public class AllDayAreaTemplateContainer { }
    public class AppointmentBaseLayoutCalculator { }
    public class AppointmentContentLayoutCalculator { }
    public class AppointmentControl {
        public object Appointment { get; set; }
        public object GetAppointmentType() { return default(object); }
        public object GetTemplateItemsRenderParameters() { return default(object); }
        public object GetViewInfoRenderParameters() { return default(object); }
        public AppointmentViewInfo ViewInfo { get; set; }
        public object TemplateItems { get; set; }
    }
    public enum AppointmentDatesHighlightMode { Bold, None }
    public class AppointmentDisplayOptions { }
    public class AppointmentFormTemplateContainer { }
    public class AppointmentImageInfoCollection {
        public AppointmentImageInfoCollection(AppointmentImageProvider appointmentImageProvider) { }
    }
    public class AppointmentImageProvider { }
    public enum AppointmentImageType { }
    public class AppointmentInnerBordersStyle { }
    public class AppointmentInplaceEditorTemplateContainer { }
    public enum AppointmentSelectionAppearanceMode { Auto }
    public class AppointmentStatusControl { }
    public class AppointmentStyle { }
    public class AppointmentTemplateContainer { }
    public class AppointmentViewInfo {
        public object AppointmentStyle { get; set; }
        public System.Drawing.Color StatusColor { get; set; }
        public object StatusBackgroundColor { get; set; }
        public object Appointment { get; set; }
        public object Status { get; set; }
    }
    public class AppointmentsBlock {
        public ControlCollection GetAppointmentControls() { return default(ControlCollection); }
        public AppointmentsBlock(ASPxScheduler control) { }
    }
    public class AppointmentsJsonSerializerBase {
        protected virtual Internal.ServerItemsJsonSerializerBase CreateRenderItemsSerializer() { return default(Internal.ServerItemsJsonSerializerBase); }
        public virtual void GenerateScript(System.Text.StringBuilder sb, string localVarName) { }
        public ASPxScheduler Owner { get; set; }
        public object AppointmentControls { get; set; }
        public void GenerateItems() { }
        public IEnumerable<XtraScheduler.Appointment> GetDistinctRecurrencePatterns(object appointments) { return default(IEnumerable<XtraScheduler.Appointment>); }
        public AppointmentsJsonSerializerBase(AppointmentsBlock appointmentsBlock, ASPxScheduler owner) { }
    }
    public class AspLayoutContextBase {
        public AspLayoutContextBase(AgendaView view) { }
    }
    public class CalendarClientSideEvents { }
    public class CalendarProperties : EditPropertiesBase {
        public virtual bool ShowClearButton { get; set; }
        public virtual string ClearButtonText { get; set; }
        public virtual string CssFilePath { get; set; }
        public virtual string CssPostfix { get; set; }
        public CalendarClientSideEvents ClientSideEvents { get; set; }
        public string ClientInstanceName { get; set; }
        public bool ConvertEmptyStringToNull { get; set; }
        public bool EnableClientSideAPI { get; set; }
        public ValidationSettings ValidationSettings { get; set; }
        public CalendarProperties(IPropertiesOwner owner) { }
    }
    public class CallbackCommandInfoBase {
        public string Parameters { get; set; }
    }
    public enum CellContainerType { Horizontal }
    public class ClientAppointmentProperties {
        public object AppointmentType { get; set; }
        public object Id { get; set; }
    }
    public class ClientSideEvents : ClientSideEventsBase { }
    public class DataColumnInfoCollection {
        public int Count { get; set; }
        public void Add(DevExpress.Data.DataColumnInfo arg0) { }
    }
    public class DataHelper {
        protected virtual DataSourceSelectArguments CreateDataSourceSelectArguments() { return default(DataSourceSelectArguments); }
        protected virtual void ConnectToData() { }
        public object DataSource { get; set; }
        public string DataSourceID { get; set; }
        public string DataMember { get; set; }
        public void PerformSelect() { }
        public IDataSource GetDataSource() { return default(IDataSource); }
        public DataHelper(ASPxSchedulerDataWebControlBase control, string name) { }
    }
    public class DateCellBodyTemplateContainer { }
    public class DateCellHeaderTemplateContainer { }
    public class DateHeaderTemplateContainer { }
    public class DateNavigatorController {
        protected virtual bool CanFillAppointmentDatesMap() { return default(bool); }
        protected virtual void PopulateAppointmentDatesMap(XtraScheduler.TimeInterval filterInterval, XtraScheduler.ResourceBaseCollection visibleResources) { }
        protected virtual XtraScheduler.TimeZoneHelper TimeZoneHelper { get; }
        protected internal virtual void SubscribeEvents() { }
        protected internal virtual void UnsubscribeEvents() { }
        protected virtual bool CanObtainVisibleAppointments() { return default(bool); }
        protected virtual XtraScheduler.TimeInterval GetVisibleInterval() { return default(XtraScheduler.TimeInterval); }
        protected virtual XtraScheduler.ResourceBaseCollection GetVisibleResources() { return default(XtraScheduler.ResourceBaseCollection); }
        public IASPxDateNavigatorControllerOwner Owner { get; set; }
        public bool CanUpdateAppointmentDatesMap() { return default(bool); }
        public ASPxSchedulerStorage Storage { get; set; }
        public void UpdateAppointmentDatesMapCore() { }
        public object InnerControl { get; set; }
        public DateNavigatorController(IDateNavigatorControllerOwner owner) { }
    }
    public class DayOfWeekHeaderTemplateContainer { }
    public class DayView {
        public void Assign(DayView dayView) { }
        public DayView(ASPxScheduler control) { }
    }
    public class DayViewAppointmentDisplayOptions {
        public virtual void Assign(Utils.Controls.BaseOptions options) { }
        protected internal virtual void ResetCore() { }
        public void OnChanged(Utils.Controls.BaseOptionChangedEventArgs arg0) { }
        public AdjustColorMode AutoAdjustForeColor { get; set; }
        public void BeginUpdate() { }
        public void EndUpdate() { }
        public object ColumnPadding { get; set; }
    }
    public class DayViewStylesHelper {
        public DayViewStylesHelper(SchedulerViewBase view, Rendering.ISchedulerWebViewInfoBase viewInfo, ASPxSchedulerStylesBase controlStyles) { }
    }
    public class DialogButton { }
    public class DialogControl { }
    public class DialogControl<T> {
        protected virtual void PrepareControlHierarchy() { }
        protected virtual IDialogCallbackPanel CreateCallbackPanel() { return default(IDialogCallbackPanel); }
        protected virtual IDialogFormLayout CreateDialogFormLayout() { return default(IDialogFormLayout); }
        protected virtual ILayoutBuilderControlProvider CreateLayoutBuilderControlProvider() { return default(ILayoutBuilderControlProvider); }
        public virtual string UniqueID { get; }
        public virtual string ClientID { get; }
        protected virtual string GetDialogInitClientFunc() { return default(string); }
        protected virtual IDialogLayoutSettings GetLayoutSettings() { return default(IDialogLayoutSettings); }
        protected virtual void PrepareModel(T model) { }
        public object CssClass { get; set; }
        public object DialogLayout { get; set; }
        public Func<string> IdSeparator { get; set; }
        public Func<string> ClientIDSeparator { get; set; }
        public object ID { get; set; }
        public DialogControl(ASPxScheduler scheduler) { }
    }
    public enum DialogFieldEditorType { CalendarPopup, CheckColumEditor, ComboBox, ComboBoxEdit, Hidden, RadioButtonList }
    public class DialogFieldGroup { }
    public class DialogLayoutElementCollection<T> {
        public DialogButton CreateButton(string arg0, string arg1, object arg2) { return default(DialogButton); }
        public DialogFieldGroup CreateGroup(string arg0, object arg1) { return default(DialogFieldGroup); }
        public DialogButton CreateButton(string arg0, string arg1) { return default(DialogButton); }
    }
    public class DialogLayoutSettings { }
    public class DialogLayoutSettings<T1, T2> {
        protected virtual void PopulateDefaultLayoutElements(T2 result) { }
        public virtual T1 ViewModel { get; set; }
        protected virtual DialogLayoutSettings GetLayoutSettings(Type type) { return default(DialogLayoutSettings); }
        public int ColCount { get; set; }
        public DialogLayoutSettings(object arg0) { }
    }
    public class FormCallbackCommandHelper {
        public static object GetDefaultInputPath(string arg0, object protectedIdSeparator) { return default(object); }
        public FormCallbackCommandHelper(string arg0) { }
    }
    public class FullWeekView {
        public void Assign(FullWeekView fullWeekView) { }
        public FullWeekView(ASPxScheduler control) { }
    }
    public class GotoDateFormTemplateContainer { }
    public class GroupSeparatorStyle { }
    public class HeaderCaptionFormatProviderBase {
        public virtual string GetDayColumnHeaderCaption(IHeaderCaptionServiceObject header) { return default(string); }
        public virtual string GetDayOfWeekHeaderCaption(IDayOfWeekHeaderCaptionServiceObject header) { return default(string); }
        public virtual string GetHorizontalWeekCellHeaderCaption(IHeaderCaptionServiceObject header) { return default(string); }
        public virtual string GetVerticalWeekCellHeaderCaption(IHeaderCaptionServiceObject header) { return default(string); }
        public virtual string GetTimeScaleHeaderCaption(ITimeScaleHeaderCaptionServiceObject header) { return default(string); }
        public virtual string GetDayOfWeekAbbreviatedHeaderCaption(IDayOfWeekHeaderCaptionServiceObject header) { return default(string); }
    }
    public class HorizontalAppointmentContentLayoutCalculator {
        public ImageProperties GetClockFaceImage(DateTime time) { return default(ImageProperties); }
        public ImageProperties GetHourArrowImage(DateTime time) { return default(ImageProperties); }
        public ImageProperties GetMinuteArrowImage(DateTime time) { return default(ImageProperties); }
    }
    public class HorizontalResourceHeaderStyle { }
    public interface IASPxDateNavigatorControllerOwner {
        bool IsAppointmentDatesHighlightEnabled();
        XtraScheduler.TimeInterval GetCalendarVisibleInterval();
    }
    public interface IAgendaCustomHeaderTextProvider {
        List<object> GetTexts(XtraScheduler.TimeInterval interval);
    }
    public interface IAgendaCustomSpecificHeaderTextProvider {
        List<object> GetTextsCore(XtraScheduler.TimeInterval interval);
        string HeaderOrientationKey { get; }
    }
    public interface IAgendaHorizontalDateHeaderCaptionService {
        object GetDayCaption(DateTime date);
        object GetYearCaption(DateTime date);
    }
    public interface IAgendaHorizontalDateHeaderToolTipService {
        object GetDayToolTip(DateTime date);
        object GetYearToolTip(DateTime date);
    }
    public interface IAgendaVerticalDateHeaderCaptionService {
        object GetDateCaption(DateTime date);
        object GetDayOfWeekCaption(DateTime date);
        object GetMonthOfYearCaption(DateTime date);
    }
    public interface IAgendaVerticalDateHeaderToolTipService {
        object GetDateToolTip(DateTime date);
        object GetDayOfWeekToolTip(DateTime date);
        object GetMonthOfYearToolTip(DateTime date);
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
    public interface IControlBlockImplementation { }
    public interface IDateNavigatorCalendar {
        DateTime TodayDate { get; set; }
        DateTime FirstDate { get; }
        DateTime LastDate { get; }
        CalendarProperties Properties { get; }
    }
    public interface IDateNavigatorCalendarProperties { }
    public interface IDateNavigatorControllerOwner { }
    public interface IDayOfWeekHeaderCaptionServiceObject {
        object DayOfWeek { get; set; }
        object Resource { get; set; }
    }
    public interface IDefaultRenderItemsCategoryCollection {
        void GenerateItems();
        void GenerateScript(System.Text.StringBuilder sb, string localVarName);
        void AppendCallbackResult(Hashtable result, Hashtable itemsCheckSums);
        void AppendCheckSumsCallbackResult(Hashtable result, Hashtable itemsCheckSums);
    }
    public interface IDialogCallbackPanel { }
    public interface IDialogFormLayout { }
    public interface IDialogLayoutSettings { }
    public interface IDialogMetadata {
        string HeaderText { get; }
    }
    public interface IDialogViewModelBase { }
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
        object Interval { get; set; }
        object Resource { get; set; }
    }
    public interface ILayoutBuilderControlProvider { }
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
    public interface ISchedulerCallbackCommand {
        void Execute(string parameters);
    }
    public interface ISchedulerCallbackCommandManager {
        ISchedulerCallbackCommand GetCallbackCommand(CallbackCommandInfoBase commandInfo);
        bool IsCustomCommand(CallbackCommandInfoBase commandInfo);
    }
    public interface ISchedulerMappingFieldChecker {
        bool HasFields();
    }
    public interface ISchedulerRenderService {
        object GetAppointmentImageRenderResult(Drawing.AppointmentImageItem appointmentImageItem);
        AppointmentImageInfoCollection CreateAppointmentImageCollection(AppointmentImageProvider appointmentImageProvider);
        WebControl CreateClockImageItem(HorizontalAppointmentContentLayoutCalculator aptCalculator, DateTime time);
        string GetViewScrollCssClassName();
        void AddResourceStyles(List<object> clientProperties, XtraScheduler.Resource resource, Rendering.ISchedulerWebViewInfoBase view);
        MenuItem CreateMenuItem();
        ASPxPopupMenu CreatePopupMenu(bool setParentSkinOwner);
        IControlBlockImplementation GetControlBlockImplementation();
        IDialogCallbackPanel CreateDialogCallbackPanel();
        IDialogFormLayout CreateDialogFormLayout();
        ILayoutBuilderControlProvider CreateDialogLayoutBuilderControlProvider(DialogControl dialogControl);
        void PrepareCommandMenuItem(MenuItem item, XtraScheduler.Commands.SchedulerCommand command);
        bool UseImmutableDialogIDs { get; }
    }
    public interface ITimeScaleHeaderCaptionServiceObject {
        object Interval { get; set; }
        object Scale { get; set; }
    }
    public interface ITimeZoneHost {
        TimeZoneInfo TimeZone { get; }
    }
    public interface IUserInterfaceObject { }
    public interface IViewInfoTextItem { }
    public interface IWebCellContainer { }
    public interface IWebSchedulerDataProvider { }
    public interface IWebTimeCell { }
    public interface IWebViewInfo { }
    public class LeftTopCornerStyle { }
    public class ListSourceDataController {
        protected virtual bool IsDetailDescriptorAllow { get; }
        public DataColumnInfoCollection Columns { get; set; }
        public int ListSourceRowCount { get; set; }
        public object GetRowValue(int rowIndex, string fieldName) { return default(object); }
    }
    public class MappingsTokenInfos { }
    public class MasterControlDefaultImplementation { }
    public class MergingContainerBase { }
    public class MonthView {
        public void Assign(MonthView monthView) { }
        public ASPxSchedulerStylesBase InnerStyles { get; set; }
        public MonthView(ASPxScheduler control) { }
    }
    public class MonthViewAppointmentDisplayOptions {
        public virtual void Assign(Utils.Controls.BaseOptions options) { }
        protected internal virtual void ResetCore() { }
        public void OnChanged(Utils.Controls.BaseOptionChangedEventArgs arg0) { }
        public AdjustColorMode AutoAdjustForeColor { get; set; }
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }
    public class MoreButtonStyle { }
    public class RecurrentAppointmentDeleteFormTemplateContainer {
        public object FindControl(object arg0) { return default(object); }
    }
    public class ReminderClientId {
        public ReminderClientId(XtraScheduler.Reminder reminder) { }
    }
    public class RemindersFormTemplateContainer {
        public Control FindControl(object arg0) { return default(Control); }
    }
    public enum ResourceColorFillArea { TimeCells }
    public class ResourceHeaderContentLayoutCalculatorBase { }
    public class ResourceHeaderContentLayoutResult { }
    public class ResourceHeaderTemplateContainer { }
    public class ResourceNavigatorButton : ASPxButton {
        public object Image { get; set; }
    }
    public enum ResourceNavigatorMode { Pager }
    public class RightTopCornerStyle { }
    public class RightTopCornerTemplateContainer { }
    public class SchedulerCallbackCommandCollection {
        public void AddRange(SchedulerCallbackCommandCollection arg0) { }
    }
    public class SchedulerCallbackCommandManagerBase {
        protected internal virtual SchedulerCallbackCommandCollection CreateCallbackCommands() { return default(SchedulerCallbackCommandCollection); }
        protected internal virtual ISchedulerCallbackCommand LookupCallbackCommand(CallbackCommandInfoBase commandInfo) { return default(ISchedulerCallbackCommand); }
    }
    public class SchedulerColorSchema {
        public object CellLight { get; set; }
        public object Cell { get; set; }
        public object CellLightBorderDark { get; set; }
        public object CellBorderDark { get; set; }
        public object CellLightBorder { get; set; }
        public object CellBorder { get; set; }
        public object ResourceHeaderBackground { get; set; }
        public object ResourceHeaderText { get; set; }
    }
    public class SchedulerColumnPadding { }
    public class SchedulerDataBoundLocker {
        public void BeginUpdate() { }
        public void EndUpdate() { }
        public bool Locked { get; set; }
        public void SetOnDataBoundRaised() { }
        public SchedulerDataBoundLocker(ASPxSchedulerDataWebControlBase arg0) { }
    }
    public class SchedulerFormCallbackCommand {
        protected internal virtual SchedulerFormVisibility FormVisibility { get; }
        public virtual string Id { get; }
        protected virtual string FormId { get; }
        protected internal virtual void ParseParameters(string parameters) { }
        protected internal virtual void ExecuteCore() { }
        protected internal virtual bool CanContinueExecute() { return default(bool); }
        protected internal virtual bool CanCloseForm { get; }
        protected internal virtual void FinalizeExecute() { }
        public virtual bool RequiresControlHierarchy { get; }
        public object FindControl(string dateEditId) { return default(object); }
        public SchedulerFormCallbackCommand(ASPxScheduler control) { }
    }
    public class SchedulerFormCloseCallbackCommand {
        public virtual string Id { get; }
        protected internal virtual SchedulerFormVisibility FormVisibility { get; }
        protected virtual string FormId { get; }
        public object Control { get; set; }
        public SchedulerFormCloseCallbackCommand(ASPxScheduler control) { }
    }
    public class SchedulerFormTemplateContainer { }
    public enum SchedulerFormVisibility { FillControlArea, PopupWindow }
    public class SchedulerNotificationOptions {
        public virtual void Assign(Utils.Controls.BaseOptions options) { }
        protected internal virtual void ResetCore() { }
        public void OnChanged(Utils.Controls.BaseOptionChangedEventArgs arg0) { }
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }
    public class SchedulerTable { }
    public enum ScrollBarMode { Auto }
    public class SelectionBarTemplateContainer { }
    public class StylesHelper {
        public virtual AppearanceStyleBase GetStyle(WebElementType type, XtraScheduler.Drawing.ITimeCell timeCell, bool isAlternate) { return default(AppearanceStyleBase); }
        protected internal virtual ASPxSchedulerStylesBase InnerStyles { get; }
        public object ViewInfo { get; set; }
        public object ResourceColorSchemas { get; set; }
        public HeaderStyle CreateHeaderStyle() { return default(HeaderStyle); }
        public AppointmentInnerBordersStyle GetAppointmentInnerBordersStyle() { return default(AppointmentInnerBordersStyle); }
        public object GetAppointmentHorizontalSeparatorStyle() { return default(object); }
        public object GetAppointmentStyle() { return default(object); }
        public static StylesHelper Create(object view, Rendering.ISchedulerWebViewInfoBase viewInfo, object styles) { return default(StylesHelper); }
        public StylesHelper(SchedulerViewBase view, Rendering.ISchedulerWebViewInfoBase viewInfo, ASPxSchedulerStylesBase controlStyles) { }
    }
    public class TimeCellBodyTemplateContainer { }
    public class TimeRulerHeaderTemplateContainer { }
    public class TimeRulerHoursItemTemplateContainer { }
    public class TimeRulerMinuteItemTemplateContainer { }
    public class TimelineCellBodyTemplateContainer { }
    public class TimelineDateHeaderTemplateContainer { }
    public class TimelineView {
        public void Assign(TimelineView timelineView) { }
        public TimelineView(ASPxScheduler control) { }
    }
    public class TimelineViewAppointmentDisplayOptions {
        public virtual void Assign(Utils.Controls.BaseOptions options) { }
        protected internal virtual void ResetCore() { }
        public void OnChanged(Utils.Controls.BaseOptionChangedEventArgs arg0) { }
        public AdjustColorMode AutoAdjustForeColor { get; set; }
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }
    public class TokenInfoDictionary {
        public void Add(string arg0, object tokenInfo) { }
    }
    public class ToolbarViewNavigatorTemplateContainer { }
    public class ToolbarViewSelectorTemplateContainer { }
    public class ToolbarViewVisibleIntervalTemplateContainer { }
    public class VerticalResourceHeaderStyle { }
    public class ViewInfoJsonWithCheckSum {
        public object Json { get; set; }
        public string CheckSum { get; set; }
        public ViewInfoJsonWithCheckSum(List<object> viewInfo, string checkSum) { }
    }
    public class WebDateCellCollection {
        public void Add(object arg0) { }
        public int Count { get; set; }
    }
    public class WebEditRecurrentAppointmentCommand {
        public void Execute() { }
        public bool CanExecute() { return default(bool); }
        public WebEditRecurrentAppointmentCommand(object control, object arg1) { }
    }
    public enum WebElementType { DateCellBody, DateCellHeader }
    public class WebSchedulerDataController {
        public void Initialize(IWebSchedulerDataProvider dataProvider) { }
    }
    public class WebViewInfoBase<T> {
        public virtual XtraScheduler.ResourceBaseCollection Resources { get; }
        protected internal virtual IWebViewInfo CreateAdditionalViewElements() { return default(IWebViewInfo); }
        protected internal virtual ResourceHeaderContentLayoutResult CalculateResourceHeadersContentLayout() { return default(ResourceHeaderContentLayoutResult); }
        protected internal virtual IWebViewInfo CreateResourceHeader(XtraScheduler.Resource resource) { return default(IWebViewInfo); }
        protected internal virtual MergingContainerBase CreateMergingContainer() { return default(MergingContainerBase); }
        protected internal virtual T CreateCellContainer(XtraScheduler.TimeInterval interval, XtraScheduler.Resource resource) { return default(T); }
        protected internal virtual MergingContainerBase CreateResourceHeaderAndCellContainersMergingContainer() { return default(MergingContainerBase); }
        protected internal virtual MergingContainerBase CreateCellContainersMergingContainer() { return default(MergingContainerBase); }
        protected internal virtual IWebCellContainer GetWebCellContainer(T resourceContainer) { return default(IWebCellContainer); }
        protected internal virtual ResourceHeaderContentLayoutCalculatorBase CreateResourceHeaderContentLayoutCalculator(ASPxSchedulerResourceHeaderOptions resourceHeaderOptions) { return default(ResourceHeaderContentLayoutCalculatorBase); }
        protected virtual List<object> GetCommonSettingsJsonWithCheckSums() { return default(List<object>); }
        protected virtual List<object> GetViewSettingsJson() { return default(List<object>); }
        protected virtual List<object> GetResourcesJson() { return default(List<object>); }
        protected virtual List<object> GetTemplateItemsJson() { return default(List<object>); }
        protected virtual Hashtable GetCustomDateHeaders() { return default(Hashtable); }
        protected virtual List<object> GetCustomHeaderCaptions(XtraScheduler.Resource resource, XtraScheduler.TimeInterval interval) { return default(List<object>); }
        protected virtual List<object> GetCustomHeaderToolTips(XtraScheduler.Resource resource, XtraScheduler.TimeInterval interval) { return default(List<object>); }
        public AgendaView View { get; set; }
        public static XtraScheduler.ResourceBaseCollection EmptyResourceCollection { get; set; }
        public object GetVisibleIntervalsJsonWithCheckSum() { return default(object); }
        public object GetResourcesJsonWithCheckSum() { return default(object); }
        public IEnumerable<XtraScheduler.Resource> ActualResources { get; set; }
        public object GetResourceJsonCore(XtraScheduler.Resource resource) { return default(object); }
        public WebViewInfoBase(AgendaView view) { }
    }
    public class WebViewRenderer {
        public WebViewRenderer(object view, Rendering.ISchedulerWebViewInfoBase viewInfo) { }
    }
    public class WeekView {
        public ASPxSchedulerStylesBase InnerStyles { get; set; }
        public void Assign(WeekView weekView) { }
        public WeekView(ASPxScheduler control) { }
    }
    public class WeekViewAppointmentDisplayOptions {
        public virtual void Assign(Utils.Controls.BaseOptions options) { }
        protected internal virtual void ResetCore() { }
        public void OnChanged(Utils.Controls.BaseOptionChangedEventArgs arg0) { }
        public AdjustColorMode AutoAdjustForeColor { get; set; }
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }
    public class WeekViewStyles {
        public Style GetDefaultDateCellBodyStyle() { return default(Style); }
        public Style DateCellBody { get; set; }
        public Style GetDefaultTodayCellHeaderStyle() { return default(Style); }
        public Style TodayCellHeader { get; set; }
        public Style GetDefaultDateCellHeaderStyle() { return default(Style); }
        public Style DateCellHeader { get; set; }
    }
    public class WorkWeekView {
        public void Assign(WorkWeekView workWeekView) { }
        public WorkWeekView(ASPxScheduler control) { }
    }
}

namespace DevExpress.Web.ASPxScheduler.Internal {
    public class ASPxSchedulerLicenseProvider { }
    public class AppointmentFormController {
        public void ApplyChanges() { }
        public object SourceAppointment { get; set; }
        public object EditedAppointmentCopy { get; set; }
        public bool IsConflictResolved() { return default(bool); }
        public object EditedPattern { get; set; }
        public bool TimeZonesEnabled { get; set; }
        public object Control { get; set; }
        public object TimeZoneId { get; set; }
        public AppointmentFormController(object control, XtraScheduler.Appointment apt) { }
    }
    public class ReminderState {
        public object GetExpiredReminders() { return default(object); }
        public void RemoveReminder(XtraScheduler.Reminder reminder) { }
        public object FindByClientId(string parameters) { return default(object); }
        public void LoadExpiredReminders() { }
        public object ClientReminderIgnoredStatusHash { get; set; }
        public void Reset() { }
        public void AddIgnoredReminder(object reminder) { }
        public void AddReminder(object reminder) { }
        public bool FutureRemindersExist() { return default(bool); }
        public object GetNearestFutureReminderTime() { return default(object); }
        public bool ExpiredRemindersExist() { return default(bool); }
        public ReminderState(ASPxSchedulerStorage storage) { }
    }
    public class SchedulerCallbackCommand {
        public virtual bool RequiresControlHierarchy { get; }
        public virtual string Id { get; }
        protected internal virtual void ExecuteCore() { }
        protected internal virtual bool CanContinueExecute() { return default(bool); }
        public virtual void Execute() { }
        protected internal virtual void FinalizeExecute() { }
        protected internal virtual void ParseParameters(string parameters) { }
        public object Control { get; set; }
        public object ReminderProcessor { get; set; }
        public SchedulerCallbackCommand(ASPxScheduler control) { }
    }
}


namespace DevExpress.Web.ASPxScheduler.Rendering {
    public interface ISchedulerWebViewInfoBase {
        void Create();
        object View { get; set; }
    }
}

namespace DevExpress.Web.ASPxScheduler.Localization {
    public enum ASPxSchedulerStringId { Agenda_NoAppointmentsToDisplay, Caption_Day, Caption_Days, Caption_DeleteRecurrentApt, Caption_EndDate, Caption_Every, Caption_EveryWeekday, Caption_GotoDate, Caption_Months, Caption_Occurrences, Caption_Of, Caption_OfEvery, Caption_OpenRecurrentApt, Caption_RecurEvery, Caption_RecurrenceRange_EndBy, Caption_RecurrenceRange_NoEndDate, Caption_RecurrenceRange_OccurrenceCount, Caption_RecurrenceType_Daily, Caption_RecurrenceType_Monthly, Caption_RecurrenceType_Weekly, Caption_RecurrenceType_Yearly, Caption_ShowMore, Caption_The, Caption_WeeksOn, Form_ButtonCancel, Form_ButtonDelete, Form_ButtonDismiss, Form_ButtonDismissAll, Form_ButtonOk, Form_ButtonOpenItem, Form_ButtonSnooze, Form_ConfirmDelete, Form_ConfirmEdit, Form_Date, Form_Occurrence, Form_Recurrence, Form_Series, Form_ShowIn, Form_SnoozeInfo, Resources_ShowFilterWindow }
    /// <summary>The scheduler's texts: the id's words after its group prefix, split at capitals.</summary>
    public static class ASPxSchedulerLocalizer {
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
        public string Caption { get { return CaptionStringIdBase != null ? GetLocalizedString(CaptionStringIdBase) : null; } }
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

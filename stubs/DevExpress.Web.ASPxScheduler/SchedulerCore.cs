// Stand-in for the web scheduler's core types that fragment 004's method bodies use (declared from those callers).
using System;
using System.Collections.Generic;

namespace DevExpress.Web.ASPxScheduler {
    public class AppointmentLabel { }
    public class AppointmentLabelCollection {
        public AppointmentLabel GetById(object labelKey) { return default(AppointmentLabel); }
        public int IndexOf(AppointmentLabel label) { return default(int); }
    }
    public class AppointmentOperationFlags {
        public int Serialize() { return default(int); }
    }
    public class AppointmentOperationFlagsHelper {
        public AppointmentOperationFlags CalculateAppointmentFlags(object innerControl, XtraScheduler.Appointment appointment) { return default(AppointmentOperationFlags); }
    }
    public class AppointmentStatus {
        public static object Empty { get; set; }
    }
    public class AppointmentStatusCollection {
        public AppointmentStatus GetById(object statusKey) { return default(AppointmentStatus); }
        public int IndexOf(AppointmentStatus status) { return default(int); }
    }
    public class CommonImagesRenderItemsCategoryCollection {
        public CommonImagesRenderItemsCategoryCollection(object images) { }
    }
    public class ImagesRenderItemsCategoryCollection { }
    public class RecurrenceInfoRenderItemsCategoryCollection { }
    public class StylesRenderItemsCategoryCollection { }
    public enum AnimationType { Fade, Slide }
    public enum CloseAction { CloseButton }
    public enum PopupAdaptiveHorizontalAlign { Center }
    public enum PopupAdaptiveVerticalAlign { Center }
    public enum PopupAnimationType {  }
    public enum PopupControlAdaptivityMode { OnWindowInnerWidth }
    public static class HashValueBase {
        public static string CalcCollectionHashString(List<object> viewInfo) { return default(string); }
    }
    public static class RenderItemsSerilizer {
        public static object GetRenderItemsKeys(AppointmentControl aptControl, int arg1) { return default(object); }
        public static object GetRenderItemsCallbackResult(System.Collections.Hashtable renderItemsCheckSums) { return default(object); }
        public static object GetRenderItemsCheckSumCallbackResult(System.Collections.Hashtable renderItemsCheckSums) { return default(object); }
    }
    public static class RequestCallbackKeys {
        public static int RenderItemsCheckSums { get; set; }
        public static int AppointmentsCheckSums { get; set; }
        public static int ViewInfosCheckSums { get; set; }
        public static int PatternAppointmentsCheckSums { get; set; }
    }
    public static class SchedulerColorUtils {
        public static bool IsWhiteColor(System.Drawing.Color color) { return default(bool); }
    }
}

namespace DevExpress.Web.ASPxScheduler.Dialogs {
    public interface IClientObjectOwner {
        object JSProperties { get; set; }
    }
    public interface IViewModelOwner<T> {
        object GetViewModel();
    }
}

namespace DevExpress.Web.ASPxScheduler.Drawing {
    public class AppointmentClockItemControl {
        public AppointmentClockItemControl(ImageProperties clockFaceImage, ImageProperties hourArrowImage, ImageProperties minuteArrowImage) { }
    }
    public class ASPxDialogCallbackPanel { }
    public class ASPxDialogFormLayout { }
    public class ASPxSchedulerMenuItem { }
    public class ASPxSchedulerPopupMenu {
        public ASPxScheduler ParentSkinOwner { get; set; }
        public ASPxSchedulerPopupMenu(ASPxScheduler scheduler) { }
    }
    public class BaseStyleTemplatesRenderCollection { }
    public class BordersStyleTemplateRenderCollection { }
}

namespace DevExpress.Web.ASPxScheduler.Internal {
    public class ASPxSchedulerInnerAgendaView {
        public ASPxSchedulerInnerAgendaView(AgendaView arg0, XtraScheduler.Native.AgendaViewProperties arg1) { }
    }
    public class DefaultColorsRenderResultCollection { }
    public class SchedulerStorage {
        public static object Appointments { get; set; }
        public static bool UnboundMode { get; set; }
        public static bool EnableTimeZones { get; set; }
    }
    public interface ISupportCollectionDataSourceService {
        bool IsSupported(System.Collections.IEnumerable data);
    }
    /// <summary>Finds an appointment of a set by the id that the client knows it by.</summary>
    public class AppointmentSearchHelper {
        readonly XtraScheduler.Resource resource;
        readonly System.Collections.IEnumerable appointments;
        public AppointmentSearchHelper(XtraScheduler.Resource resource, object appointments) {
            this.resource = resource;
            this.appointments = appointments as System.Collections.IEnumerable;
        }
        public static string GetAppointmentClientId(XtraScheduler.Appointment appointment) { return appointment == null ? null : Convert.ToString(appointment.Id); }
        public XtraScheduler.Appointment FindAppointmentByClientId(string appointmentId) {
            if(appointments == null || string.IsNullOrEmpty(appointmentId)) return null;
            foreach(object item in appointments) {
                XtraScheduler.Appointment appointment = item as XtraScheduler.Appointment;
                if(appointment != null && GetAppointmentClientId(appointment) == appointmentId) return appointment;
            }
            return null;
        }
    }
    public static class ResourceColorSchemaHelper {
        public static SchedulerColorSchema GetResourceColorSchema(XtraScheduler.Resource resource, Rendering.ISchedulerWebViewInfoBase view, object resourceColorSchemas) { return default(SchedulerColorSchema); }
        public static System.Drawing.Color GetResourceHeaderColor(XtraScheduler.Resource resource, Rendering.ISchedulerWebViewInfoBase view, object resourceColorSchemas) { return default(System.Drawing.Color); }
        public static System.Drawing.Color GetResourceHeaderTextColor(XtraScheduler.Resource resource, Rendering.ISchedulerWebViewInfoBase view, object resourceColorSchemas) { return default(System.Drawing.Color); }
    }
    public static class SchedulerIdHelper {
        public static object GenerateResourceId(XtraScheduler.Resource resource) { return default(object); }
        public static int GenerateResourceIds(object resourceIds) { return default(int); }
    }
    public static class SchedulerWebUtils {
        public static XtraScheduler.TimeInterval ToTimeInterval(string arg0) { return default(XtraScheduler.TimeInterval); }
        public static object GetImageRenderResult(ImageProperties imageProperties) { return default(object); }
        public static TimeSpan ToTimeSpan(string parameters) { return default(TimeSpan); }
        public static string ToJavaScriptDate(DateTime start) { return default(string); }
        public static string ToJavaScriptDurationString(TimeSpan duration) { return default(string); }
        public static DateTime ToDateTime(string callbackParams) { return default(DateTime); }
    }
}

namespace DevExpress.Web.ASPxScheduler.Rendering {
    public class WebDateCellHeader {
        public WebDateCellHeader(object interval, object resource, bool arg2, ASPxScheduler scheduler) { }
    }
    public class WebDateHeader {
        public WebDateHeader(object interval, object resource, ASPxScheduler scheduler) { }
    }
    public class WebDayOfWeekHeader {
        public WebDayOfWeekHeader(object dayOfWeek, object resource, ASPxScheduler scheduler) { }
    }
    public class WebTimeScaleHeader {
        public WebTimeScaleHeader(object interval, object scale, ASPxScheduler scheduler) { }
    }
    public static class Guard {
        public static void ArgumentNotNull(IHeaderCaptionService service, string arg1) { }
    }
}

namespace DevExpress.XtraScheduler {
    public class AgendaAppointmentContentLayoutCalculator {
        public AgendaAppointmentContentLayoutCalculator(Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase viewInfo) { }
    }
    public class AgendaViewAppointmentLayoutCalculator {
        public AgendaViewAppointmentLayoutCalculator(Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase viewInfo, Web.ASPxScheduler.AppointmentContentLayoutCalculator contentCalculator) { }
    }
    public class AgendaViewStylesHelper {
        public Web.AppearanceStyleBase GetAppointmentTimeCellStyle() { return default(Web.AppearanceStyleBase); }
        public Web.AppearanceStyleBase GetAppointmentStartArrowIconCellStyle() { return default(Web.AppearanceStyleBase); }
        public Web.AppearanceStyleBase GetAppointmentStatusCellStyle() { return default(Web.AppearanceStyleBase); }
    }
    public class AgendaViewVisuallyContinuousCellsInfosCalculator { }
    public class AgendaViewWebRenderer {
        public AgendaViewWebRenderer(Web.ASPxScheduler.AgendaView arg0, Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase viewInfo) { }
    }
    public class AppointmentHorizontalSeparatorStyle {
        public void CopyFrom(Web.ASPxScheduler.AppointmentInnerBordersStyle bordersStyle) { }
        public object BorderTop { get; set; }
    }
    public class AppointmentNotFoundException {
        public AppointmentNotFoundException(string arg0) { }
    }
    public class ASPxCheckBoxList { }
    public class ASPxRadioButtonList {
        public object Value { get; set; }
    }
    public class ASPxWebControlBase {
        public static object Browser { get; set; }
    }
    public class ClientAppointmentJSONDeserializer {
        public Web.ASPxScheduler.ClientAppointmentProperties DeserializeObject(System.Collections.IDictionary dictionary) { return default(Web.ASPxScheduler.ClientAppointmentProperties); }
        public ClientAppointmentJSONDeserializer(TimeZoneHelper timeZoneHelper) { }
    }
    public class ClientAppointmentPropertiesAssigner {
        public void AssignProperties(Web.ASPxScheduler.ClientAppointmentProperties appointmentProperties, bool arg1) { }
        public ClientAppointmentPropertiesAssigner(Web.ASPxScheduler.ASPxSchedulerStorage storage, TimeZoneHelper timeZoneHelper, Web.ASPxScheduler.Internal.StorageAppointmentModificationController controller) { }
    }
    public class EmptyWebViewInfo { }
    public class HorizontalAppointmentStatusControl { }
    public class HorizontalMergingContainer { }
    public class RecurrenceInfoRenderResultProvider {
        public object GetRenderResult(IRecurrenceInfo i) { return default(object); }
    }
    public class RecurrentAppointmentEditFormTemplateContainer {
        public ASPxRadioButtonList FindControl(object arg0) { return default(ASPxRadioButtonList); }
    }
    public class ReminderAlertNotification {
        public bool Ignore { get; set; }
        public bool Handled { get; set; }
        public object Reminder { get; set; }
    }
    public class ReminderAlertNotificationCollection {
        public int Count { get; set; }
    }
    public class RemindersFormDefaultActionEventArgs {
        public bool Cancel { get; set; }
        public RemindersFormDefaultActionEventArgs(ReminderAlertNotificationCollection info) { }
    }
    public class ReminderSnoozeAllDialogCommand {
        public ReminderSnoozeAllDialogCommand(object control) { }
    }
    public class ResourceEmpty {
        public static Resource Resource { get; set; }
    }
    public class ResourceSearchHelper {
        public object GetResourceByIdString(string resourceId) { return default(object); }
        public ResourceSearchHelper(object resources) { }
    }
    public class VerticalAppointmentStatusControl { }
    public class WebDateCell {
        public WebDateCell(TimeInterval interval, Resource resource, bool arg2, object control) { }
    }
    public class WebDeleteAppointmentsCommand {
        public void Execute() { }
        public WebDeleteAppointmentsCommand(object control) { }
    }
    public class WebNewAppointmentViaInplaceEditorCommand {
        public void Execute() { }
        public WebNewAppointmentViaInplaceEditorCommand(object control, TimeInterval arg1, Resource resource) { }
    }
    public class WebWeekBase { }
    public delegate void DayCellPreparedEventHanlder();
    public enum ASPxperienceStringId { Loading }
    public enum RemindersFormDefaultAction { Custom, DismissAll, SnoozeAll }
    public enum SchedulerControlChangeType { Other }
    public enum SchedulerFormType { None, RecurrentAppointmentEdit, Reminder }
    public enum SchedulerStringId { AppointmentNotFound, Error_IncorrectFormFields, Msg_ConflictResolveFailed, Msg_FutureRepeat, TimeBeforeStart, Win_Reminders_Count1, Win_Reminders_CountN }
    public interface IAppointmentLabel { }
    public interface IAppointmentSelectionService {
        void SelectAppointment(object sourceAppointment);
        void ClearSelection();
    }
    public interface IIdProvider {
        void SetId(string arg0);
    }
    public interface IInternalSchedulerStorageBase {
        ResourceBaseCollection GetVisibleResources(bool arg0);
    }
    public interface IPersistentObject {
        object Id { get; set; }
    }
    public interface ISelectionService {
        Resource SelectedResource { get; set; }
        void SetSelection(TimeInterval arg0, Resource resouce);
    }
    public static class ASPxperienceLocalizer {
        public static string GetString(ASPxperienceStringId loading) { return default(string); }
    }
    public static class DistinctRecurrencePatternsProvider {
        public static IEnumerable<Appointment> GetFromAppointments(IEnumerable<Appointment> appointments) { return default(IEnumerable<Appointment>); }
    }
    public static class FindControlHelper {
        /// <summary>The control of that id within the given control's tree (depth first), or null.</summary>
        public static System.Web.UI.Control LookupControlRecursive(System.Web.UI.Control control, string id) {
            if(control == null) return null;
            if(control.ID == id) return control;
            foreach(System.Web.UI.Control child in control.Controls) {
                System.Web.UI.Control found = LookupControlRecursive(child, id);
                if(found != null) return found;
            }
            return null;
        }
    }
    public static class SchedulerLocalizer {
        public static object GetString(SchedulerStringId appointmentNotFound) { return default(object); }
    }
    public static class SchedulerStatusInfoHelper {
        public static void AddWarning(object control, object arg1) { }
        public static void AddError(object control, string message) { }
    }
    public static class StorageBaseExtension {
        public static object CreateAppointmentExternalFilterPredicate(Web.ASPxScheduler.ASPxSchedulerStorage storage) { return default(object); }
    }
}

namespace DevExpress.XtraScheduler.Native {
    public class AppointmentOperationHelper {
        public bool CanDeleteAppointment(Appointment apt) { return default(bool); }
        public bool CanDeleteAppointments(object appointments) { return default(bool); }
        public bool CanEditAppointments(object apts) { return default(bool); }
        public bool CanCreateAppointment(object editedAppointmentCopy) { return default(bool); }
        public bool CanEditAppointment(object editedAppointmentCopy) { return default(bool); }
        public bool CanCreateAppointmentViaInplaceEditor(TimeInterval arg0, Resource resource) { return default(bool); }
        public AppointmentOperationHelper(object innerControl) { }
    }
    public class TokenInfo { }
    public static class Exceptions {
        public static void ThrowArgumentException(string arg0, int value) { }
        public static void ThrowInternalException() { }
        public static void ThrowArgumentNullException(string arg0) { }
    }
}

namespace DevExpress.XtraScheduler.Services {
    public interface IDateTimeNavigationService {
        void GoToDate(object date, SchedulerViewType arg1);
        void GoToDate(DateTime newDate);
    }
}

namespace DevExpress.Web.ASPxScheduler {
    public class ASPxImage { }
    public class ASPxSchedulerStatusInfo { }
}


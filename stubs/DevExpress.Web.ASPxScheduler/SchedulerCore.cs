// Stand-in for the web scheduler's core helpers that fragment 004's method bodies use: check sums, render-item collections,
// id and date formats of the client, colour schemas, header items, popups, the appointment operations and the localizer.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.Web.ASPxScheduler.Drawing;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>What the user may do with an appointment, as bits: 1 edit, 2 delete, 4 drag, 8 resize.</summary>
    public class AppointmentOperationFlags {
        public bool CanEdit { get; set; }
        public bool CanDelete { get; set; }
        public bool CanDrag { get; set; }
        public bool CanResize { get; set; }
        public int Serialize() { return (CanEdit ? 1 : 0) | (CanDelete ? 2 : 0) | (CanDrag ? 4 : 0) | (CanResize ? 8 : 0); }
    }
    public class AppointmentOperationFlagsHelper {
        public AppointmentOperationFlags CalculateAppointmentFlags(XtraScheduler.Native.InnerSchedulerControl innerControl, Appointment appointment) {
            XtraScheduler.Native.AppointmentOperationHelper helper = new XtraScheduler.Native.AppointmentOperationHelper(innerControl);
            bool canEdit = helper.CanEditAppointment(appointment);
            // Drag and resize simply copy the edit permission here. DevExpress has separate
            // AllowAppointmentDrag and AllowAppointmentResize customization options for these, and
            // this stub does not read them.
            return new AppointmentOperationFlags { CanEdit = canEdit, CanDelete = helper.CanDeleteAppointment(appointment), CanDrag = canEdit, CanResize = canEdit };
        }
    }
    /// <summary>The scheduler's common images (one category: the images' urls).</summary>
    internal class CommonImagesRenderItemsCategoryCollection : DefaultRenderItemsCategoryCollectionBase {
        readonly ASPxSchedulerImages images;
        public CommonImagesRenderItemsCategoryCollection(ASPxSchedulerImages images) { this.images = images; }
        protected override List<ICommonRenderItemsCategory> CreateRenderItemsCategoryCollection() { return new List<ICommonRenderItemsCategory>(); }
    }
    /// <summary>The appointments' images (category 3).</summary>
    internal class ImagesRenderItemsCategoryCollection : AppointmentRenderItemsCategoryCollectionBase {
        protected override List<IAppointmentRenderItemsCategory> CreateRenderItemsCategoryCollection() { return new List<IAppointmentRenderItemsCategory> { new ImageRenderItemsCategory() }; }
    }
    /// <summary>The recurrence rules of the appointments (category 4).</summary>
    internal class RecurrenceInfoRenderItemsCategoryCollection : AppointmentRenderItemsCategoryCollectionBase {
        protected override List<IAppointmentRenderItemsCategory> CreateRenderItemsCategoryCollection() { return new List<IAppointmentRenderItemsCategory> { new RecurrenceInfoRenderItemsCategory() }; }
    }
    /// <summary>The appointments' styles: the base style (category 0) and the borders (category 1).</summary>
    internal class StylesRenderItemsCategoryCollection : AppointmentRenderItemsCategoryCollectionBase {
        protected override List<IAppointmentRenderItemsCategory> CreateRenderItemsCategoryCollection() { return new List<IAppointmentRenderItemsCategory> { new BaseStyleRenderItemsCategory(), new BorderStyleRenderItemsCategory() }; }
    }
    internal class ImageRenderItemsCategory : AppointmentRenderItemsCategoryBase<AppointmentImageItem> {
        public override int CategoryKey { get { return 3; } }
        protected override IAppointmentItemsRenderResultCollection<AppointmentImageItem> CreateRenderResultCollection() {
            return new ItemsRenderResultCollection<AppointmentImageItem>(item => item.ImageProperties == null ? null : item.ImageProperties.Url);
        }
        protected override IList<AppointmentImageItem> GetRenderItems(AppointmentControl control) { return control.TemplateItems == null ? new List<AppointmentImageItem>() : control.TemplateItems.Images.ToList(); }
    }
    internal class RecurrenceInfoRenderItemsCategory : AppointmentRenderItemsCategoryBase<IRecurrenceInfo> {
        public override int CategoryKey { get { return 4; } }
        protected override IAppointmentItemsRenderResultCollection<IRecurrenceInfo> CreateRenderResultCollection() {
            RecurrenceInfoRenderResultProvider provider = new RecurrenceInfoRenderResultProvider();
            return new ItemsRenderResultCollection<IRecurrenceInfo>(info => provider.GetRenderResult(info));
        }
        protected override IList<IRecurrenceInfo> GetRenderItems(AppointmentControl control) {
            Appointment apt = control.Appointment;
            return apt == null || apt.RecurrenceInfo == null ? new List<IRecurrenceInfo>() : new List<IRecurrenceInfo> { apt.RecurrenceInfo };
        }
    }
    /// <summary>Distinct items with their render results; an item's key is its position; the check sum covers the results.</summary>
    public class ItemsRenderResultCollection<T> : IAppointmentItemsRenderResultCollection<T> {
        readonly Func<T, object> render;
        readonly List<object> results = new List<object>();
        readonly List<string> keys = new List<string>();
        public ItemsRenderResultCollection(Func<T, object> render) { this.render = render; }
        int IndexOf(T item) { return keys.IndexOf(HtmlConvertor.ToJSON(render(item))); }
        public void AddItems(IList<T> items) {
            foreach(T item in items) {
                object result = render(item);
                string key = HtmlConvertor.ToJSON(result);
                if(!keys.Contains(key)) { keys.Add(key); results.Add(result); }
            }
        }
        public List<int> GetItemsKeys(IList<T> items) { return items.Select(IndexOf).ToList(); }
        public string GetItemsCheckSum() { return HashValueBase.CalcCollectionHashString(results); }
        public ICollection GetItemsRenderResult() { return results.ToArray(); }
    }
    /// <summary>The styles of the appointments, each rendered as its CSS class and inline style.</summary>
    public class StyleTemplatesRenderCollection : ItemsRenderResultCollection<AppearanceStyleBase> {
        public StyleTemplatesRenderCollection(Func<AppearanceStyleBase, object> render) : base(render) { }
        internal static object RenderStyle(AppearanceStyleBase style) {
            return style == null ? null : new object[] { style.CssClass, System.Drawing.ColorTranslator.ToHtml(style.BackColor), System.Drawing.ColorTranslator.ToHtml(style.ForeColor) };
        }
        internal static object RenderBorders(AppearanceStyleBase style) {
            return style == null ? null : new object[] { System.Drawing.ColorTranslator.ToHtml(style.BorderColor), style.BorderStyle.ToString(), style.BorderWidth.ToString() };
        }
    }
    public enum PopupAnimationType { None, Fade, Slide, Auto }
    /// <summary>Check sums of rendered data: a hex hash of the JSON text.</summary>
    public static class HashValueBase {
        public static string CalcCollectionHashString(IEnumerable items) {
            string json = HtmlConvertor.ToJSON(items == null ? new object[0] : items.Cast<object>().ToArray());
            unchecked {
                int hash = 17;
                foreach(char c in json) hash = hash * 31 + c;
                return hash.ToString("x8");
            }
        }
    }
    /// <summary>The keys of an appointment control's render items of a category, and callback results of the render items.</summary>
    public static class RenderItemsSerilizer {
        public static List<int> GetRenderItemsKeys(AppointmentControl aptControl, int category) {
            List<int> result = new List<int>();
            if(aptControl == null || aptControl.TemplateItems == null) return result;
            if(category == 3) for(int i = 0; i < aptControl.TemplateItems.Images.Count; i++) result.Add(i);
            if(category == 0 && aptControl.TemplateItems.AppointmentStyle != null) result.Add(0);
            return result;
        }
        public static Hashtable GetRenderItemsCallbackResult(Hashtable renderItemsCheckSums) { return new Hashtable(renderItemsCheckSums ?? new Hashtable()); }
        public static Hashtable GetRenderItemsCheckSumCallbackResult(Hashtable renderItemsCheckSums) { return new Hashtable(renderItemsCheckSums ?? new Hashtable()); }
    }
    /// <summary>The keys under which the client sends its check sums in a callback.</summary>
    public enum RequestCallbackKeys { RenderItemsCheckSums = 0, AppointmentsCheckSums = 1, ViewInfosCheckSums = 2, PatternAppointmentsCheckSums = 3 }
    public static class SchedulerColorUtils {
        /// <summary>True for a colour at least as light as 250 in each channel.</summary>
        public static bool IsWhiteColor(System.Drawing.Color color) { return !color.IsEmpty && color.R >= 250 && color.G >= 250 && color.B >= 250; }
    }
    public class ASPxImage : WebControl {
        public ASPxImage() : base(HtmlTextWriterTag.Img) { }
        public string ImageUrl { get; set; }
        public string AlternateText { get; set; }
        protected override void AddAttributesToRender(HtmlTextWriter writer) {
            base.AddAttributesToRender(writer);
            writer.AddAttribute(HtmlTextWriterAttribute.Src, ImageUrl ?? string.Empty);
            writer.AddAttribute(HtmlTextWriterAttribute.Alt, AlternateText ?? string.Empty);
        }
    }
    /// <summary>Shows the warnings and errors that the scheduler's commands report.</summary>
    public class ASPxSchedulerStatusInfo : ASPxInternalWebControl {
        public ASPxSchedulerStatusInfo() { }
        public ASPxSchedulerStatusInfo(ASPxScheduler scheduler) { MasterControl = scheduler; }
        /// <summary>Which messages are shown: those of this priority or higher.</summary>
        public int Priority { get; set; }
        public ASPxScheduler MasterControl { get; set; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        /// <summary>Whether the control sits in a table row (it renders as a div either way here).</summary>
        protected virtual bool IsInsideRow() { return false; }
        /// <summary>One div per message of the scheduler.</summary>
        protected override void CreateControlHierarchy() {
            if(MasterControl == null) return;
            foreach(string message in SchedulerStatusInfoHelper.GetMessages(MasterControl)) {
                WebControl div = new WebControl(HtmlTextWriterTag.Div);
                div.Controls.Add(new LiteralControl(System.Web.HttpUtility.HtmlEncode(message)));
                Controls.Add(div);
            }
        }
    }
    /// <summary>Shows the scheduler's status messages with a subject, a link and the details: an outer part and its content.</summary>
    public class ASPxSchedulerStatusInfoManager : ASPxInternalWebControl {
        public ASPxScheduler MasterControl { get; set; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        /// <summary>No message, nothing to show.</summary>
        protected bool IsContentInvisible() { return MasterControl == null || !SchedulerStatusInfoHelper.GetMessages(MasterControl).Any(); }
        protected virtual void CreateOuterControlHierarchy() { }
        protected virtual void PrepareOuterControlHierarchy() { }
        protected virtual void CreateControlContentHierarchy() {
            if(MasterControl == null) return;
            foreach(string message in SchedulerStatusInfoHelper.GetMessages(MasterControl)) {
                WebControl div = new WebControl(HtmlTextWriterTag.Div);
                div.Controls.Add(new LiteralControl(System.Web.HttpUtility.HtmlEncode(message)));
                Controls.Add(div);
            }
        }
        protected virtual void PrepareControlContentHierarchy() { }
        protected override void CreateControlHierarchy() { CreateOuterControlHierarchy(); CreateControlContentHierarchy(); }
        protected override void PrepareControlHierarchy() { PrepareOuterControlHierarchy(); PrepareControlContentHierarchy(); }
    }
}

namespace DevExpress.Web.ASPxScheduler.Dialogs {
    public interface IClientObjectOwner {
        Dictionary<string, object> JSProperties { get; }
    }
    public interface IViewModelOwner<out T> {
        T GetViewModel();
    }
}

namespace DevExpress.Web.ASPxScheduler.Drawing {
    /// <summary>A clock face with its hour and minute hands, drawn by three images on top of each other.</summary>
    public class AppointmentClockItemControl : WebControl {
        public AppointmentClockItemControl(ImageProperties clockFaceImage, ImageProperties hourArrowImage, ImageProperties minuteArrowImage) : base(HtmlTextWriterTag.Div) {
            foreach(ImageProperties image in new[] { clockFaceImage, hourArrowImage, minuteArrowImage })
                if(image != null) Controls.Add(new ASPxImage { ImageUrl = image.Url, AlternateText = image.AlternateText });
        }
    }
    /// <summary>The images of an appointment's clock: a face (AM or PM), and hands pointing at the hour (12 steps) and minute
    /// (5-minute steps); whether the time is at night.</summary>
    public class HorizontalAppointmentContentLayoutCalculator {
        /// <summary>Night is from 18:00 to 6:00 (the clock face is the dark one).</summary>
        public bool IsNightTime(DateTime time) { return time.Hour < 6 || time.Hour >= 18; }
        /// <summary>The hour hand's step: 0-11, the hour on a 12-hour face.</summary>
        public int CalculateHourArrowImageIntex(DateTime time) { return time.Hour % 12; }
        /// <summary>The minute hand's step: 0-11, one per five minutes.</summary>
        public int CalculateMinuteArrowImageIntex(DateTime time) { return time.Minute / 5; }
        public ImageProperties GetClockFaceImage(DateTime time) { return new ImageProperties(time.Hour < 12 ? "ClockFaceAM.png" : "ClockFacePM.png"); }
        public ImageProperties GetHourArrowImage(DateTime time) { return new ImageProperties("HourArrow" + CalculateHourArrowImageIntex(time) + ".png"); }
        public ImageProperties GetMinuteArrowImage(DateTime time) { return new ImageProperties("MinuteArrow" + (CalculateMinuteArrowImageIntex(time) * 5) + ".png"); }
    }
    public class ASPxDialogCallbackPanel : WebControl, IDialogCallbackPanel {
        public ASPxDialogCallbackPanel() : base(HtmlTextWriterTag.Div) { }
        /// <summary>The panel's content rendered to html (what a callback sends back).</summary>
        public string GetCallbackResultHtml() {
            using(System.IO.StringWriter text = new System.IO.StringWriter(CultureInfo.InvariantCulture))
            using(HtmlTextWriter writer = new HtmlTextWriter(text)) {
                RenderContents(writer);
                return text.ToString();
            }
        }
    }
    public class ASPxDialogFormLayout : WebControl, IDialogFormLayout, Dialogs.IClientObjectOwner {
        DialogLayoutManager layoutManager;
        public ASPxDialogFormLayout() : base(HtmlTextWriterTag.Div) { }
        public Dictionary<string, object> JSProperties { get; } = new Dictionary<string, object>();
        /// <summary>The layout's state keeper; its client state is the layout's client properties.</summary>
        public DialogLayoutManager GetDialogLayoutManager() {
            return layoutManager ?? (layoutManager = new DialogLayoutManager(this, () => new Hashtable(JSProperties), name => { object value; return JSProperties.TryGetValue(name, out value) ? Convert.ToString(value, CultureInfo.InvariantCulture) : null; }, () => Page == null ? null : Page.Request.Form));
        }
    }
    public class ASPxSchedulerMenuItem : MenuItem { }
    /// <summary>The scheduler's popup menu (its items are the commands).</summary>
    public class ASPxSchedulerPopupMenu : ASPxPopupMenu {
        public ASPxSchedulerPopupMenu(ASPxScheduler scheduler) { Scheduler = scheduler; }
        public ASPxScheduler Scheduler { get; private set; }
        public ASPxScheduler ParentSkinOwner { get; set; }
        public List<MenuItem> Items { get; } = new List<MenuItem>();
    }
    internal class BaseStyleTemplatesRenderCollection : StyleTemplatesRenderCollection {
        public BaseStyleTemplatesRenderCollection() : base(RenderStyle) { }
    }
    internal class BordersStyleTemplateRenderCollection : StyleTemplatesRenderCollection {
        public BordersStyleTemplateRenderCollection() : base(RenderBorders) { }
    }
}

namespace DevExpress.Web.ASPxScheduler.Internal {
    /// <summary>The agenda's inner view: its day count comes from the agenda's properties.</summary>
    public class ASPxSchedulerInnerAgendaView : XtraScheduler.Native.InnerAgendaView {
        public ASPxSchedulerInnerAgendaView(AgendaView view, XtraScheduler.Native.AgendaViewProperties properties) {
            View = view;
            Properties = properties;
            DayCount = properties.DayCount;
        }
        public AgendaView View { get; private set; }
        public XtraScheduler.Native.AgendaViewProperties Properties { get; private set; }
    }
    /// <summary>Colours rendered as HTML colour texts.</summary>
    public class DefaultColorsRenderResultCollection : ItemsRenderResultCollection<System.Drawing.Color>, IRenderResultCollection<System.Drawing.Color> {
        public DefaultColorsRenderResultCollection() : base(color => System.Drawing.ColorTranslator.ToHtml(color)) { }
    }
    public interface ISupportCollectionDataSourceService {
        bool IsSupported(IEnumerable data);
    }
    /// <summary>Finds an appointment of a set by the id that the client knows it by.</summary>
    public class AppointmentSearchHelper {
        readonly Resource resource;
        readonly IEnumerable appointments;
        public AppointmentSearchHelper(Resource resource, object appointments) {
            this.resource = resource;
            this.appointments = appointments as IEnumerable;
        }
        public static string GetAppointmentClientId(Appointment appointment) { return appointment == null ? null : Convert.ToString(appointment.Id, CultureInfo.InvariantCulture); }
        public Appointment FindAppointmentByClientId(string appointmentId) {
            if(appointments == null || string.IsNullOrEmpty(appointmentId)) return null;
            foreach(object item in appointments) {
                Appointment appointment = item as Appointment;
                if(appointment == null || GetAppointmentClientId(appointment) != appointmentId) continue;
                if(resource == null || resource == ResourceBase.Empty || appointment.ResourceIds.Contains(resource.Id)) return appointment;
            }
            return null;
        }
    }
    /// <summary>The colour schema of a resource: the one at its position in the view's resources (cycling through the schemas).</summary>
    public static class ResourceColorSchemaHelper {
        public static SchedulerColorSchema GetResourceColorSchema(Resource resource, global::DevExpress.Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase view, SchedulerColorSchemaCollection schemas) {
            if(schemas == null || schemas.Count == 0) return new SchedulerColorSchema();
            int index = 0;
            if(view != null && view.View != null && resource != null) index = Math.Max(0, view.View.VisibleResources.IndexOf(resource));
            System.Drawing.Color color = resource == null ? System.Drawing.Color.Empty : resource.Color;
            return schemas.GetSchema(color, index);
        }
        public static System.Drawing.Color GetResourceHeaderColor(Resource resource, global::DevExpress.Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase view, SchedulerColorSchemaCollection schemas) { return GetResourceColorSchema(resource, view, schemas).ResourceHeaderBackground; }
        public static System.Drawing.Color GetResourceHeaderTextColor(Resource resource, global::DevExpress.Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase view, SchedulerColorSchemaCollection schemas) { return GetResourceColorSchema(resource, view, schemas).ResourceHeaderText; }
    }
    /// <summary>The ids of resources as the client knows them.</summary>
    public static class SchedulerIdHelper {
        public static string GenerateResourceId(Resource resource) { return resource == null || resource == ResourceBase.Empty ? "null" : Convert.ToString(resource.Id, CultureInfo.InvariantCulture); }
        public static IEnumerable<object> GenerateResourceIds(IEnumerable<object> resourceIds) { return resourceIds.Select(id => (object)Convert.ToString(id, CultureInfo.InvariantCulture)); }
    }
    /// <summary>The client's formats: dates as "yyyy-MM-ddTHH:mm:ss", durations as milliseconds, intervals as "start|duration".</summary>
    public static class SchedulerWebUtils {
        const string DateFormat = "yyyy-MM-dd'T'HH:mm:ss";
        public static DateTime ToDateTime(string value) {
            DateTime result;
            if(DateTime.TryParseExact(value, DateFormat, CultureInfo.InvariantCulture, DateTimeStyles.None, out result)) return result;
            return DateTime.Parse(value, CultureInfo.InvariantCulture);
        }
        public static TimeSpan ToTimeSpan(string value) { return TimeSpan.FromMilliseconds(double.Parse(value, CultureInfo.InvariantCulture)); }
        public static string ToJavaScriptDate(DateTime value) { return value.ToString(DateFormat, CultureInfo.InvariantCulture); }
        public static string ToJavaScriptDurationString(TimeSpan duration) { return duration.TotalMilliseconds.ToString(CultureInfo.InvariantCulture); }
        public static TimeInterval ToTimeInterval(string value) {
            string[] parts = value.Split('|');
            DateTime start = ToDateTime(parts[0]);
            return parts.Length > 1 ? new TimeInterval(start, ToTimeSpan(parts[1])) : new TimeInterval(start, start.AddDays(1));
        }
        public static object GetImageRenderResult(ImageProperties image) { return image == null ? null : new Hashtable { { "url", image.Url }, { "alt", image.AlternateText } }; }
    }
}

namespace DevExpress.Web.ASPxScheduler.Rendering {
    /// <summary>A header item of a view that a caption service formats: its interval (or day) and resource.</summary>
    public class WebHeaderItemBase {
        public WebHeaderItemBase(TimeInterval interval, Resource resource, ASPxScheduler scheduler) { Interval = interval; Resource = resource; Scheduler = scheduler; }
        public TimeInterval Interval { get; private set; }
        public Resource Resource { get; private set; }
        public ASPxScheduler Scheduler { get; private set; }
    }
    public class WebDateCellHeader : WebHeaderItemBase {
        public WebDateCellHeader(TimeInterval interval, Resource resource, bool isVertical, ASPxScheduler scheduler) : base(interval, resource, scheduler) { IsVertical = isVertical; }
        public bool IsVertical { get; private set; }
    }
    public class WebDateHeader : WebHeaderItemBase {
        public WebDateHeader(TimeInterval interval, Resource resource, ASPxScheduler scheduler) : base(interval, resource, scheduler) { Resources = new ResourceBaseCollection { resource }; }
        /// <summary>A header shared by the resources (the first of them, or the empty resource).</summary>
        public WebDateHeader(TimeInterval interval, ResourceBaseCollection resources, ASPxScheduler scheduler)
            : base(interval, resources != null && resources.Count > 0 ? resources[0] : ResourceBase.Empty, scheduler) { Resources = resources ?? new ResourceBaseCollection(); }
        /// <summary>The resources the header stands over (its own resource alone when made for one).</summary>
        public ResourceBaseCollection Resources { get; private set; }
    }
    public class WebDayOfWeekHeader : WebHeaderItemBase {
        public WebDayOfWeekHeader(DayOfWeek dayOfWeek, Resource resource, ASPxScheduler scheduler) : base(null, resource, scheduler) { DayOfWeek = dayOfWeek; }
        public DayOfWeek DayOfWeek { get; private set; }
    }
    public class WebTimeScaleHeader : WebHeaderItemBase {
        public WebTimeScaleHeader(TimeInterval interval, TimeSpan scale, ASPxScheduler scheduler) : base(interval, null, scheduler) { Scale = scale; }
        public TimeSpan Scale { get; private set; }
    }
}

namespace DevExpress.XtraScheduler {
    using DevExpress.Web.ASPxScheduler;
    public class AgendaAppointmentContentLayoutCalculator : AppointmentContentLayoutCalculator {
        public AgendaAppointmentContentLayoutCalculator(Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase viewInfo) { ViewInfo = viewInfo; }
        public Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase ViewInfo { get; private set; }
    }
    public class AgendaViewAppointmentLayoutCalculator : AppointmentBaseLayoutCalculator {
        public AgendaViewAppointmentLayoutCalculator(Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase viewInfo, AppointmentContentLayoutCalculator contentCalculator) { ViewInfo = viewInfo; ContentCalculator = contentCalculator; }
        public Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase ViewInfo { get; private set; }
        public AppointmentContentLayoutCalculator ContentCalculator { get; private set; }
    }
    /// <summary>The agenda view's styles: its appointment cells' styles over the appointment style.</summary>
    public class AgendaViewStylesHelper : StylesHelper {
        public AgendaViewStylesHelper(Web.ASPxScheduler.SchedulerViewBase view, Web.ASPxScheduler.Rendering.ISchedulerWebViewInfoBase viewInfo, ASPxSchedulerStylesBase controlStyles) : base(view, viewInfo, controlStyles) { }
        Web.AppearanceStyleBase GetCellStyle(string cssClass) {
            Web.AppearanceStyleBase style = new AgendaAppointmentCellStyle();
            style.CopyFrom(GetAppointmentStyle());
            style.CssClass = cssClass;
            return style;
        }
        public Web.AppearanceStyleBase GetAppointmentTimeCellStyle() { return GetCellStyle("dxsc-agenda-time-cell"); }
        public Web.AppearanceStyleBase GetAppointmentStartArrowIconCellStyle() { return GetCellStyle("dxsc-agenda-start-arrow-cell"); }
        public Web.AppearanceStyleBase GetAppointmentStatusCellStyle() { return GetCellStyle("dxsc-agenda-status-cell"); }
    }
    public class AgendaViewVisuallyContinuousCellsInfosCalculator : IContinuousCellsInfosCalculator { }
    public class BorderTopStyle {
        public System.Drawing.Color BorderColor { get; set; }
        public BorderStyle BorderStyle { get; set; }
        public Unit BorderWidth { get; set; }
        public bool IsEmpty { get { return BorderColor.IsEmpty && BorderStyle == BorderStyle.NotSet && BorderWidth.IsEmpty; } }
    }
    public class AppointmentNotFoundException : Exception {
        public AppointmentNotFoundException(string message) : base(message) { }
    }
    /// <summary>The browser that the request came from (none outside a request).</summary>
    public class ASPxWebControlBase {
        public static BrowserInfo Browser { get { return new BrowserInfo(System.Web.HttpContext.Current == null ? null : System.Web.HttpContext.Current.Request.UserAgent); } }
    }
    public class BrowserInfo {
        public BrowserInfo(string userAgent) { Platform = new BrowserPlatform(userAgent); }
        public BrowserPlatform Platform { get; private set; }
    }
    public class BrowserPlatform {
        public BrowserPlatform(string userAgent) { IsMobileUI = userAgent != null && (userAgent.Contains("Mobile") || userAgent.Contains("Android")); }
        public bool IsMobileUI { get; private set; }
    }
    /// <summary>Reads an appointment that the client sent (JSON): id, type, subject, start, duration ...</summary>
    public class ClientAppointmentJSONDeserializer {
        readonly TimeZoneHelper timeZoneHelper;
        public ClientAppointmentJSONDeserializer(TimeZoneHelper timeZoneHelper) { this.timeZoneHelper = timeZoneHelper; }
        static string Text(IDictionary values, string key) { return values.Contains(key) && values[key] != null ? Convert.ToString(values[key], CultureInfo.InvariantCulture) : null; }
        public ClientAppointmentProperties DeserializeObject(IDictionary values) {
            ClientAppointmentProperties result = new ClientAppointmentProperties();
            result.Id = Text(values, "id");
            string type = Text(values, "type");
            if(type != null) result.AppointmentType = (AppointmentType)int.Parse(type, CultureInfo.InvariantCulture);
            result.Subject = Text(values, "subject");
            result.Description = Text(values, "description");
            result.Location = Text(values, "location");
            string start = Text(values, "start");
            if(start != null) {
                DateTime clientStart = Web.ASPxScheduler.Internal.SchedulerWebUtils.ToDateTime(start);
                result.Start = timeZoneHelper == null ? clientStart : timeZoneHelper.FromClientTime(clientStart);
            }
            string duration = Text(values, "duration");
            if(duration != null) result.Duration = Web.ASPxScheduler.Internal.SchedulerWebUtils.ToTimeSpan(duration);
            string allDay = Text(values, "allDay");
            if(allDay != null) result.AllDay = bool.Parse(allDay);
            result.LabelKey = values.Contains("labelId") ? values["labelId"] : null;
            result.StatusKey = values.Contains("statusId") ? values["statusId"] : null;
            return result;
        }
    }
    /// <summary>Writes the client's values into the edited copy of an appointment.</summary>
    public class ClientAppointmentPropertiesAssigner {
        readonly Web.ASPxScheduler.Internal.StorageAppointmentModificationController controller;
        public ClientAppointmentPropertiesAssigner(ASPxSchedulerStorage storage, TimeZoneHelper timeZoneHelper, Web.ASPxScheduler.Internal.StorageAppointmentModificationController controller) { this.controller = controller; }
        public void AssignProperties(ClientAppointmentProperties properties, bool assignId) {
            Appointment target = controller.EditedAppointmentCopy;
            if(target == null || properties == null) return;
            if(assignId && properties.Id != null) target.Id = properties.Id;
            if(properties.Subject != null) target.Subject = properties.Subject;
            if(properties.Description != null) target.Description = properties.Description;
            if(properties.Location != null) target.Location = properties.Location;
            if(properties.Start.HasValue) { TimeSpan length = target.Duration; target.Start = properties.Start.Value; target.End = target.Start + length; }
            if(properties.Duration.HasValue) target.End = target.Start + properties.Duration.Value;
            if(properties.AllDay.HasValue) target.AllDay = properties.AllDay.Value;
            if(properties.LabelKey != null) target.LabelKey = properties.LabelKey;
            if(properties.StatusKey != null) target.StatusKey = properties.StatusKey;
        }
    }
    public class EmptyWebViewInfo : IWebViewInfo { }
    public class HorizontalAppointmentStatusControl : AppointmentStatusControl { }
    public class HorizontalMergingContainer : MergingContainerBase { }
    /// <summary>A recurrence rule as the client reads it: type, range, periodicity, days, end and count.</summary>
    public class RecurrenceInfoRenderResultProvider {
        public object GetRenderResult(IRecurrenceInfo info) {
            if(info == null) return null;
            return new object[] { (int)info.Type, (int)info.Range, info.Periodicity, (int)info.WeekDays, info.DayNumber, info.Month, (int)info.WeekOfMonth,
                Web.ASPxScheduler.Internal.SchedulerWebUtils.ToJavaScriptDate(info.Start), Web.ASPxScheduler.Internal.SchedulerWebUtils.ToJavaScriptDate(info.End), info.OccurrenceCount };
        }
    }
    public class RemindersFormDefaultActionEventArgs : EventArgs {
        public RemindersFormDefaultActionEventArgs(ReminderAlertNotificationCollection alertNotifications) { AlertNotifications = alertNotifications; }
        public ReminderAlertNotificationCollection AlertNotifications { get; private set; }
        public bool Cancel { get; set; }
    }
    public static class ResourceEmpty {
        public static Resource Resource { get { return ResourceBase.Empty; } }
    }
    /// <summary>Finds a resource by the id the client knows it by.</summary>
    public class ResourceSearchHelper {
        readonly IEnumerable<Resource> resources;
        public ResourceSearchHelper(IEnumerable<Resource> resources) { this.resources = resources; }
        public Resource GetResourceByIdString(string resourceId) {
            if(resourceId == "null") return ResourceBase.Empty;
            return resources.FirstOrDefault(r => Web.ASPxScheduler.Internal.SchedulerIdHelper.GenerateResourceId(r) == resourceId);
        }
    }
    public class VerticalAppointmentStatusControl : AppointmentStatusControl { }
    /// <summary>A cell of a view: an interval of a resource.</summary>
    public class WebDateCell : IWebTimeCell, XtraScheduler.Drawing.ITimeCell {
        TableCell contentCell;
        /// <summary>The table cell the cell renders as (made on first use).</summary>
        public TableCell ContentCell { get { return contentCell ?? (contentCell = new TableCell()); } }
        /// <summary>What the cell's body shows (its interval and resource), as its template reads it.</summary>
        public Web.ASPxScheduler.WebCellContent Content { get { return new Web.ASPxScheduler.WebCellContent(Interval, Resource, Control); } }
        public WebDateCell(TimeInterval interval, Resource resource, bool isAlternate, ASPxScheduler control) { Interval = interval; Resource = resource; IsAlternate = isAlternate; Control = control; }
        public TimeInterval Interval { get; set; }
        public Resource Resource { get; set; }
        public bool IsAlternate { get; private set; }
        public ASPxScheduler Control { get; private set; }
    }
    /// <summary>Deletes the scheduler's selected appointments.</summary>
    public class WebDeleteAppointmentsCommand {
        readonly ASPxScheduler control;
        public WebDeleteAppointmentsCommand(ASPxScheduler control) { this.control = control; }
        public void Execute() {
            foreach(Appointment apt in control.SelectedAppointments.ToList()) apt.Delete();
            control.SelectedAppointments.Clear();
        }
    }
    /// <summary>Creates a new appointment over the interval and resource and opens it for editing in place.</summary>
    public class WebNewAppointmentViaInplaceEditorCommand {
        readonly ASPxScheduler control;
        readonly TimeInterval interval;
        readonly Resource resource;
        public WebNewAppointmentViaInplaceEditorCommand(ASPxScheduler control, TimeInterval interval, Resource resource) { this.control = control; this.interval = interval; this.resource = resource; }
        public void Execute() {
            Appointment apt = control.Storage.CreateAppointment(AppointmentType.Normal);
            apt.Start = interval.Start;
            apt.End = interval.End;
            if(resource != null && resource != ResourceBase.Empty) apt.ResourceId = resource.Id;
            control.SetEditableAppointment(apt);
            control.ShowForm(Web.ASPxScheduler.Internal.SchedulerFormType.AppointmentInplace);
        }
    }
    /// <summary>A week row of a view for one resource: one date cell per day of its interval.</summary>
    public class WebWeekBase : IWebViewInfo, IWebCellContainer {
        public WebWeekBase(Web.ASPxScheduler.SchedulerViewBase view, TimeInterval interval, Resource resource) {
            Interval = interval;
            Resource = resource;
            Cells = new List<WebDateCell>();
            bool alternate = false;
            for(DateTime day = interval.Start.Date; day < interval.End; day = day.AddDays(1)) {
                Cells.Add(new WebDateCell(new TimeInterval(day, day.AddDays(1)), resource, alternate, view.Control));
                alternate = !alternate;
            }
        }
        public TimeInterval Interval { get; private set; }
        public Resource Resource { get; private set; }
        public List<WebDateCell> Cells { get; private set; }
        public int CellCount { get { return Cells.Count; } }
    }
    public delegate void DayCellPreparedEventHanlder(object sender, EventArgs e);
    public enum RemindersFormDefaultAction { Custom, DismissAll, SnoozeAll }
    public enum SchedulerControlChangeType { Other }
    public interface IAppointmentSelectionService {
        void SelectAppointment(Appointment appointment);
        void ClearSelection();
    }
    public interface IInternalSchedulerStorageBase {
        ResourceBaseCollection GetVisibleResources(bool filtered);
        Native.ReminderEngine RemindersEngine { get; }
    }
    public interface ISelectionService {
        Resource SelectedResource { get; set; }
        void SetSelection(TimeInterval interval, Resource resource);
    }
    /// <summary>The recurrence patterns of a set of appointments (an occurrence stands for its pattern), each once.</summary>
    public static class DistinctRecurrencePatternsProvider {
        public static IEnumerable<Appointment> GetFromAppointments(IEnumerable<Appointment> appointments) {
            return appointments.Select(a => a.Type == AppointmentType.Pattern ? a : a.RecurrencePattern).Where(p => p != null).Distinct().ToList();
        }
    }
    public static class FindControlHelper {
        /// <summary>The control of that id (and, when a type is given, of that type) within the given control's tree (depth first), or null.</summary>
        public static Control LookupControlRecursive(Control control, string id, Type controlType) {
            if(control == null) return null;
            if(control.ID == id && (controlType == null || controlType.IsInstanceOfType(control))) return control;
            foreach(Control child in control.Controls) {
                Control found = LookupControlRecursive(child, id, controlType);
                if(found != null) return found;
            }
            return null;
        }
        /// <summary>The control of that id within the given control's tree (depth first), or null.</summary>
        public static Control LookupControlRecursive(Control control, string id) {
            if(control == null) return null;
            if(control.ID == id) return control;
            foreach(Control child in control.Controls) {
                Control found = LookupControlRecursive(child, id);
                if(found != null) return found;
            }
            return null;
        }
    }
    /// <summary>The warnings and errors reported for a scheduler, kept for its status info.</summary>
    public static class SchedulerStatusInfoHelper {
        static readonly System.Runtime.CompilerServices.ConditionalWeakTable<ASPxScheduler, List<string>> messages = new System.Runtime.CompilerServices.ConditionalWeakTable<ASPxScheduler, List<string>>();
        public static void AddWarning(ASPxScheduler control, string message) { messages.GetOrCreateValue(control).Add("Warning: " + message); }
        public static void AddError(ASPxScheduler control, string message) { messages.GetOrCreateValue(control).Add("Error: " + message); }
        public static IList<string> GetMessages(ASPxScheduler control) { return messages.GetOrCreateValue(control).AsReadOnly(); }
    }
    public static class StorageBaseExtension {
        public static Func<Appointment, bool> CreateAppointmentExternalFilterPredicate(ASPxSchedulerStorage storage) { return storage.CreateAppointmentExternalFilterPredicate(); }
    }
}

namespace DevExpress.XtraScheduler.Localization {
    public enum SchedulerStringId { AppointmentNotFound, Error_IncorrectFormFields, Msg_ConflictResolveFailed, Msg_FutureRepeat, TimeBeforeStart, Win_Reminders_Count1, Win_Reminders_CountN,
        WeekDays_EveryDay, WeekDays_WeekendDays, WeekDays_WorkDays, WeekOfMonthFirst, WeekOfMonthSecond, WeekOfMonthThird, WeekOfMonthFourth, WeekOfMonthLast,
        WeekOfMonth_First, WeekOfMonth_Second, WeekOfMonth_Third, WeekOfMonth_Fourth, WeekOfMonth_Last,
        AptStatus_None, AptStatus_Important, AptStatus_Business, AptStatus_Personal, AptStatus_Vacation, AptStatus_MustAttend,
        AptStatus_TravelRequired, AptStatus_NeedsPreparation, AptStatus_BirthDay,
        UDAptLabel_Free, UDAptLabel_Tentative, UDAptLabel_Busy, UDAptLabel_OutOfOffice, UDAptLabel_WorkingElsewhere }
    /// <summary>The scheduler's texts.</summary>
    public static class SchedulerLocalizer {
        static readonly Dictionary<SchedulerStringId, string> texts = new Dictionary<SchedulerStringId, string> {
            { SchedulerStringId.AppointmentNotFound, "The appointment was not found." },
            { SchedulerStringId.Error_IncorrectFormFields, "Some fields of the form are not filled in correctly." },
            { SchedulerStringId.Msg_ConflictResolveFailed, "The appointment conflicts with another one." },
            { SchedulerStringId.Msg_FutureRepeat, "Later occurrences follow." },
            { SchedulerStringId.TimeBeforeStart, "{0} before start" },
            { SchedulerStringId.Win_Reminders_Count1, "1 Reminder" },
            { SchedulerStringId.Win_Reminders_CountN, "{0} Reminders" },
            { SchedulerStringId.WeekDays_EveryDay, "day" },
            { SchedulerStringId.WeekDays_WeekendDays, "weekend day" },
            { SchedulerStringId.WeekDays_WorkDays, "weekday" },
            { SchedulerStringId.AptStatus_None, "None" },
            { SchedulerStringId.AptStatus_Important, "Important" },
            { SchedulerStringId.AptStatus_Business, "Business" },
            { SchedulerStringId.AptStatus_Personal, "Personal" },
            { SchedulerStringId.AptStatus_Vacation, "Vacation" },
            { SchedulerStringId.AptStatus_MustAttend, "Must Attend" },
            { SchedulerStringId.AptStatus_TravelRequired, "Travel Required" },
            { SchedulerStringId.AptStatus_NeedsPreparation, "Needs Preparation" },
            { SchedulerStringId.AptStatus_BirthDay, "Birthday" },
            { SchedulerStringId.UDAptLabel_Free, "Free" },
            { SchedulerStringId.UDAptLabel_Tentative, "Tentative" },
            { SchedulerStringId.UDAptLabel_Busy, "Busy" },
            { SchedulerStringId.UDAptLabel_OutOfOffice, "Out Of Office" },
            { SchedulerStringId.UDAptLabel_WorkingElsewhere, "Working Elsewhere" },
        };
        /// <summary>
        /// The texts here are fixed English whatever the culture, whereas DevExpress's localizer
        /// returns the texts of the active localizer. An id missing from the table (here only the
        /// WeekOfMonth ones) gets the part of its name after the prefix, lower-cased. For example,
        /// WeekOfMonth_Last skips 12 characters and WeekOfMonthLast skips 11, and both give "last".
        /// </summary>
        public static string GetString(SchedulerStringId id) {
            string text;
            if(texts.TryGetValue(id, out text)) return text;
            string name = id.ToString();
            return name.Substring(name.StartsWith("WeekOfMonth_") ? 12 : 11).ToLowerInvariant();
        }
    }
}

namespace DevExpress.XtraScheduler.Native {
    using DevExpress.Web.ASPxScheduler;
    /// <summary>What the user may do with appointments, after the scheduler's customization options.</summary>
    public class AppointmentOperationHelper {
        readonly InnerSchedulerControl innerControl;
        public AppointmentOperationHelper(InnerSchedulerControl innerControl) { this.innerControl = innerControl; }
        SchedulerOptionsCustomization Options { get { return innerControl.OptionsCustomization; } }
        static bool Allows(UsedAppointmentType allowed, Appointment apt) {
            if(apt == null) return false;
            switch(allowed) {
                case UsedAppointmentType.All: return true;
                case UsedAppointmentType.None: return false;
                case UsedAppointmentType.Recurring: return apt.IsRecurring;
                case UsedAppointmentType.NonRecurring: return !apt.IsRecurring;
                // Any other value, UsedAppointmentType.Custom included, allows the operation in
                // this stub. In DevExpress, Custom leaves the decision to the scheduler's matching
                // Allow... event handlers.
                default: return true;
            }
        }
        public bool CanDeleteAppointment(Appointment apt) { return Allows(Options.AllowAppointmentDelete, apt); }
        public bool CanDeleteAppointments(IEnumerable<Appointment> appointments) { return appointments.All(CanDeleteAppointment); }
        public bool CanEditAppointments(IEnumerable<Appointment> appointments) { return appointments.All(CanEditAppointment); }
        public bool CanCreateAppointment(Appointment apt) { return Allows(Options.AllowAppointmentCreate, apt); }
        public bool CanEditAppointment(Appointment apt) { return Allows(Options.AllowAppointmentEdit, apt); }
        public bool CanCreateAppointmentViaInplaceEditor(TimeInterval interval, Resource resource) { return Options.AllowAppointmentCreate != UsedAppointmentType.None && interval != null; }
    }
    public static class Exceptions {
        public static void ThrowArgumentException(string name, object value) { throw new ArgumentException(string.Format(CultureInfo.InvariantCulture, "The value {0} is not valid for {1}.", value, name), name); }
        public static void ThrowInternalException() { throw new InvalidOperationException("Internal error of the scheduler."); }
        public static void ThrowArgumentNullException(string name) { throw new ArgumentNullException(name); }
    }
}

namespace DevExpress.Web.Localization {
    public enum ASPxperienceStringId { Loading, PagerDefaultAllButtonText, PagerDefaultPreviousPageText, PagerDefaultNextPageText, PagerDefaultFirstPageText, PagerDefaultLastPageText }
    public static class ASPxperienceLocalizer {
        /// <summary>
        /// The texts here are fixed English regardless of culture, unlike DevExpress's localizer,
        /// which returns the active localizer's texts. A value outside the six named ids comes back
        /// as its own ToString text.
        /// </summary>
        public static string GetString(ASPxperienceStringId id) {
            switch(id) {
                case ASPxperienceStringId.Loading: return "Loading…";
                case ASPxperienceStringId.PagerDefaultAllButtonText: return "All";
                case ASPxperienceStringId.PagerDefaultPreviousPageText: return "Prev";
                case ASPxperienceStringId.PagerDefaultNextPageText: return "Next";
                case ASPxperienceStringId.PagerDefaultFirstPageText: return "First";
                case ASPxperienceStringId.PagerDefaultLastPageText: return "Last";
                default: return id.ToString();
            }
        }
    }
}

// Stand-in for the web scheduler's layer under the views that fragment 053's Bootstrap views override or read: the scheduler's and each
// view's default styles (each carries its css class only), the template containers, the views' layouts (week rows, day columns with
// time cells, the timeline) and the appointment images (written from those callers).
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>The separator line between an appointment's parts: a top border.</summary>
    public class AppointmentHorizontalSeparatorStyle : AppearanceStyleBase {
        public XtraScheduler.BorderTopStyle BorderTop { get; } = new XtraScheduler.BorderTopStyle();
    }
    /// <summary>The container a header template is instantiated in: the header's interval, resource and scheduler.</summary>
    public class SchedulerHeaderTemplateContainer : TemplateContainerBase {
        public SchedulerHeaderTemplateContainer(Rendering.WebHeaderItemBase header) : base(0, header) { Header = header; }
        public Rendering.WebHeaderItemBase Header { get; private set; }
        public XtraScheduler.TimeInterval Interval { get { return Header.Interval; } }
        public XtraScheduler.Resource Resource { get { return Header.Resource; } }
        public ASPxScheduler Control { get { return Header.Scheduler; } }
    }
    public class DateHeaderTemplateContainer : SchedulerHeaderTemplateContainer {
        public DateHeaderTemplateContainer(Rendering.WebHeaderItemBase header) : base(header) { }
    }
    public class ResourceHeaderTemplateContainer : SchedulerHeaderTemplateContainer {
        public ResourceHeaderTemplateContainer(Rendering.WebHeaderItemBase header) : base(header) { }
    }
    public class TimelineDateHeaderTemplateContainer : SchedulerHeaderTemplateContainer {
        public TimelineDateHeaderTemplateContainer(Rendering.WebTimeScaleHeader header) : base(header) { }
    }
    public class DayOfWeekHeaderTemplateContainer : SchedulerHeaderTemplateContainer {
        public DayOfWeekHeaderTemplateContainer(Rendering.WebDayOfWeekHeader header) : base(header) { DayOfWeek = header.DayOfWeek; }
        public System.DayOfWeek DayOfWeek { get; private set; }
    }
    /// <summary>The container an appointment's template is instantiated in: the appointment's view info and template items.</summary>
    public class AppointmentTemplateContainer : TemplateContainerBase {
        public AppointmentTemplateContainer(AppointmentViewInfo viewInfo, Drawing.AppointmentTemplateItems items) : base(0, viewInfo) { ViewInfo = viewInfo; Items = items; }
        public AppointmentViewInfo ViewInfo { get; private set; }
        public Drawing.AppointmentTemplateItems Items { get; private set; }
        public XtraScheduler.Appointment Appointment { get { return ViewInfo.Appointment; } }
    }
    public class VerticalAppointmentTemplateContainer : AppointmentTemplateContainer {
        public VerticalAppointmentTemplateContainer(AppointmentViewInfo viewInfo, Drawing.VerticalAppointmentTemplateItems items) : base(viewInfo, items) { }
    }
    public class HorizontalAppointmentTemplateContainer : AppointmentTemplateContainer {
        public HorizontalAppointmentTemplateContainer(AppointmentViewInfo viewInfo, Drawing.HorizontalAppointmentTemplateItems items) : base(viewInfo, items) { }
    }
    /// <summary>The container a time cell's body template is instantiated in.</summary>
    public class TimeCellBodyTemplateContainer : TemplateContainerBase {
        public TimeCellBodyTemplateContainer(Rendering.WebTimeCell cell) : base(0, cell) { Cell = cell; }
        public Rendering.WebTimeCell Cell { get; private set; }
        public XtraScheduler.TimeInterval Interval { get { return Cell.Interval; } }
        public XtraScheduler.Resource Resource { get { return Cell.Resource; } }
    }
    /// <summary>The container a timeline cell's body template is instantiated in.</summary>
    public class TimelineCellBodyTemplateContainer : TemplateContainerBase {
        public TimelineCellBodyTemplateContainer(Rendering.WebSingleTimelineCell cell) : base(0, cell) { Cell = cell; }
        public Rendering.WebSingleTimelineCell Cell { get; private set; }
        public XtraScheduler.TimeInterval Interval { get { return Cell.Interval; } }
        public XtraScheduler.Resource Resource { get { return Cell.Resource; } }
    }
    /// <summary>The container of the all-day area's template (one per day and resource).</summary>
    public class AllDayAreaTemplateContainer : TemplateContainerBase {
        public AllDayAreaTemplateContainer(Rendering.WebAllDayAreaCell cell) : base(0, cell) { Cell = cell; }
        public Rendering.WebAllDayAreaCell Cell { get; private set; }
        public XtraScheduler.TimeInterval Interval { get { return Cell.Interval; } }
        public XtraScheduler.Resource Resource { get { return Cell.Resource; } }
    }
    public class TimeRulerHeaderTemplateContainer : SchedulerHeaderTemplateContainer {
        public TimeRulerHeaderTemplateContainer(Rendering.WebTimeRulerHeader header) : base(header) { }
    }
    /// <summary>What a cell's body shows: its interval and resource.</summary>
    public class WebCellContent {
        public WebCellContent(XtraScheduler.TimeInterval interval, XtraScheduler.Resource resource, ASPxScheduler control) { Interval = interval; Resource = resource; Control = control; }
        public XtraScheduler.TimeInterval Interval { get; private set; }
        public XtraScheduler.Resource Resource { get; private set; }
        public ASPxScheduler Control { get; private set; }
    }
    /// <summary>The container a date cell's body template is instantiated in.</summary>
    public class DateCellBodyTemplateContainer : TemplateContainerBase {
        public DateCellBodyTemplateContainer(WebCellContent content) : base(0, content) { Content = content; }
        public WebCellContent Content { get; private set; }
        public XtraScheduler.TimeInterval Interval { get { return Content.Interval; } }
        public XtraScheduler.Resource Resource { get { return Content.Resource; } }
    }
    /// <summary>The container of the right top corner's template (no data).</summary>
    public class RightTopCornerTemplateContainer : TemplateContainerBase {
        public RightTopCornerTemplateContainer() : base(0, null) { }
    }
    public class ButtonControlStyle : AppearanceStyle { }
    public class AgendaCellStyleBase : AppearanceStyle { }
    public class AgendaDateCellStyle : AgendaCellStyleBase { }
    /// <summary>The agenda's date header beside a day's appointments: its date, day, day-of-week and month cells.</summary>
    public class AgendaVerticalDateHeaderStyles {
        public AgendaVerticalDateHeaderStyles(ASPxScheduler scheduler) { Scheduler = scheduler; }
        public ASPxScheduler Scheduler { get; private set; }
        public AgendaDateCellStyle DateCell { get; } = new AgendaDateCellStyle();
        public AgendaDateCellStyle DayCell { get; } = new AgendaDateCellStyle();
        public AgendaDateCellStyle DayOfWeekCell { get; } = new AgendaDateCellStyle();
        public AgendaDateCellStyle MonthOfYearCell { get; } = new AgendaDateCellStyle();
        public void CopyFrom(AgendaVerticalDateHeaderStyles source) {
            if(source == null) return;
            DateCell.CopyFrom(source.DateCell); DayCell.CopyFrom(source.DayCell); DayOfWeekCell.CopyFrom(source.DayOfWeekCell); MonthOfYearCell.CopyFrom(source.MonthOfYearCell);
        }
        protected internal virtual AgendaDateCellStyle GetDefaultDateCellStyle() { return new AgendaDateCellStyle { CssClass = "dxsc-agenda-date-cell" }; }
        protected internal virtual AgendaDateCellStyle GetDefaultDayCellStyle() { return new AgendaDateCellStyle { CssClass = "dxsc-agenda-day-cell" }; }
        protected internal virtual AgendaDateCellStyle GetDefaultDayOfWeekCellStyle() { return new AgendaDateCellStyle { CssClass = "dxsc-agenda-dow-cell" }; }
        protected internal virtual AgendaDateCellStyle GetDefaultMonthOfYearCellStyle() { return new AgendaDateCellStyle { CssClass = "dxsc-agenda-month-cell" }; }
    }
    /// <summary>The same header for today.</summary>
    public class AgendaTodayVerticalDateHeaderStyles : AgendaVerticalDateHeaderStyles {
        public AgendaTodayVerticalDateHeaderStyles(ASPxScheduler scheduler) : base(scheduler) { }
        public void CopyFrom(AgendaTodayVerticalDateHeaderStyles source) { base.CopyFrom(source); }
    }
    /// <summary>The agenda's date header above a day's appointments: its row and the day and year captions.</summary>
    public class AgendaHorizontalDateHeaderStyles {
        public AgendaHorizontalDateHeaderStyles(ASPxScheduler scheduler) { Scheduler = scheduler; }
        public ASPxScheduler Scheduler { get; private set; }
        public AgendaCellStyleBase DateRow { get; } = new AgendaCellStyleBase();
        public EditorCaptionStyle DayCaption { get; } = new EditorCaptionStyle();
        public EditorCaptionStyle YearCaption { get; } = new EditorCaptionStyle();
        public void CopyFrom(AgendaHorizontalDateHeaderStyles source) {
            if(source == null) return;
            DateRow.CopyFrom(source.DateRow); DayCaption.CopyFrom(source.DayCaption); YearCaption.CopyFrom(source.YearCaption);
        }
        protected internal virtual AgendaCellStyleBase GetDefaultDateRowStyle() { return new AgendaCellStyleBase { CssClass = "dxsc-agenda-date-row" }; }
        protected internal virtual EditorCaptionStyle GetDefaultDayCaptionStyle() { return new EditorCaptionStyle { CssClass = "dxsc-agenda-day-caption" }; }
        protected internal virtual EditorCaptionStyle GetDefaultYearCaptionStyle() { return new EditorCaptionStyle { CssClass = "dxsc-agenda-year-caption" }; }
    }
    /// <summary>The same header for today.</summary>
    public class AgendaTodayHorizontalDateHeaderStyles : AgendaHorizontalDateHeaderStyles {
        public AgendaTodayHorizontalDateHeaderStyles(ASPxScheduler scheduler) : base(scheduler) { }
        public void CopyFrom(AgendaTodayHorizontalDateHeaderStyles source) { base.CopyFrom(source); }
    }
    public class ToolTipSquareCornerStyle : AppearanceStyle { }
    public class TimeRulerItemStyle : AppearanceStyle { }
    public class AllDayAreaStyle : AppearanceStyle { }
    public class SelectionBarStyle : AppearanceStyle { }
    public class BottomLeftCornerStyle : AppearanceStyle { }
    /// <summary>The styles of the scheduler's own parts: toolbar, navigation buttons, tool tips, status, in-place editor.</summary>
    public partial class ASPxSchedulerStyles {
        protected internal virtual ButtonControlStyle GetNavigationButtonStyle() { return Default<ButtonControlStyle>("nav-button"); }
        protected internal virtual AppearanceStyle GetToolbarStyle() { return Default<AppearanceStyle>("toolbar"); }
        protected internal virtual AppearanceStyle GetToolbarContainerStyle() { return Default<AppearanceStyle>("toolbar-container"); }
        protected internal virtual ToolTipSquareCornerStyle GetToolTipSquaredCornersStyle() { return Default<ToolTipSquareCornerStyle>("tooltip-corners"); }
        protected internal virtual AppearanceStyle GetErrorInformationStyle() { return Default<AppearanceStyle>("error-info"); }
        protected internal virtual AppearanceStyle GetViewVisibleIntervalStyle() { return Default<AppearanceStyle>("visible-interval"); }
        protected internal virtual AppearanceStyle GetInplaceEditorStyle() { return Default<AppearanceStyle>("inplace-editor"); }
        protected internal virtual AppearanceStyle GetControlAreaFormControlStyle() { return Default<AppearanceStyle>("form-control"); }
    }
    /// <summary>The day view's styles: time ruler, all-day area, time cells, time marker and the more buttons.</summary>
    public class DayViewStyles : ASPxSchedulerStylesBase {
        public DayViewStyles(ASPxScheduler scheduler) : base(scheduler) { }
        /// <summary>The height of the scrolled area of time cells (empty: as high as the cells).</summary>
        public Unit ScrollAreaHeight { get; set; }
        protected internal virtual ButtonControlStyle GetTopMoreButtonStyle() { return Default<ButtonControlStyle>("top-more-button"); }
        protected internal virtual ButtonControlStyle GetBottomMoreButtonStyle() { return Default<ButtonControlStyle>("bottom-more-button"); }
        protected internal virtual AppearanceStyle GetDefaultTimeMarkerStyle() { return Default<AppearanceStyle>("time-marker"); }
        protected internal virtual TimeRulerItemStyle GetDefaultTimeRulerHoursItemStyle() { return Default<TimeRulerItemStyle>("time-ruler-hours"); }
        protected internal virtual TimeRulerItemStyle GetDefaultTimeRulerMinuteItemStyle() { return Default<TimeRulerItemStyle>("time-ruler-minutes"); }
        protected internal virtual AllDayAreaStyle GetDefaultAllDayAreaStyle() { return Default<AllDayAreaStyle>("all-day-area"); }
        protected internal virtual AllDayAreaStyle GetDefaultAllDayAreaLeftStyle() { return Default<AllDayAreaStyle>("all-day-area-left"); }
        protected internal virtual CellBodyStyle GetDefaultTimeCellBodyStyle() { return Default<CellBodyStyle>("time-cell-body"); }
    }
    public class WorkWeekViewStyles : DayViewStyles {
        public WorkWeekViewStyles(ASPxScheduler scheduler) : base(scheduler) { }
    }
    public class FullWeekViewStyles : WorkWeekViewStyles {
        public FullWeekViewStyles(ASPxScheduler scheduler) : base(scheduler) { }
    }
    public class MonthViewStyles : WeekViewStyles {
        public MonthViewStyles(ASPxScheduler scheduler) : base(scheduler) { }
    }
    /// <summary>The timeline view's styles: its date headers, cells, selection bar and corner.</summary>
    public class TimelineViewStyles : ASPxSchedulerStylesBase {
        public TimelineViewStyles(ASPxScheduler scheduler) : base(scheduler) { }
        /// <summary>The height of the scrolled area of cells (empty: as high as the cells).</summary>
        public Unit ScrollAreaHeight { get; set; }
        protected internal virtual SelectionBarStyle GetDefaultSelectionBarStyle() { return Default<SelectionBarStyle>("selection-bar"); }
        protected internal virtual CellBodyStyle GetDefaultTimelineCellBodyStyle() { return Default<CellBodyStyle>("timeline-cell-body"); }
        protected internal virtual HeaderStyle GetDefaultTimelineDateHeaderStyle() { return Default<HeaderStyle>("timeline-date-hr"); }
        protected internal virtual HeaderStyle GetDefaultAlternateTimelineDateHeader() { return Default<HeaderStyle>("timeline-alt-date-hr"); }
        protected internal virtual BottomLeftCornerStyle GetDefaultBottomLeftCornerStyle() { return Default<BottomLeftCornerStyle>("bottom-left-corner"); }
    }
}

namespace DevExpress.Web.ASPxScheduler.Drawing {
    using System.Collections.Generic;
    public enum AppointmentImageType { Reminder, Recurrence, NoRecurrence }
    /// <summary>Gives the images an appointment shows (none but the standard ones here).</summary>
    public class AppointmentImageProvider { }
    /// <summary>One of the images an appointment shows: its kind and its image.</summary>
    public class AppointmentImageInfo {
        public AppointmentImageInfo(AppointmentImageType type, ImageProperties imageProperties) { ImageType = type; ImageProperties = imageProperties; }
        public AppointmentImageType ImageType { get; private set; }
        public ImageProperties ImageProperties { get; set; }
    }
    /// <summary>The images of an appointment's kinds (reminder, recurrence, changed occurrence), each made once on first use.</summary>
    public class AppointmentImageInfoCollection {
        readonly Dictionary<AppointmentImageType, AppointmentImageInfo> images = new Dictionary<AppointmentImageType, AppointmentImageInfo>();
        public AppointmentImageInfoCollection(AppointmentImageProvider appointmentImageProvider) { ImageProvider = appointmentImageProvider; }
        public AppointmentImageProvider ImageProvider { get; private set; }
        public AppointmentImageInfo GetStandardImage(AppointmentImageType type) {
            AppointmentImageInfo info;
            if(!images.TryGetValue(type, out info)) images[type] = info = CreateStandardImage(type, false);
            return info;
        }
        /// <summary>The image of a kind: the scheduler's image named after it ("Appointment" + kind).</summary>
        protected virtual AppointmentImageInfo CreateStandardImage(AppointmentImageType type, bool useIndex) {
            ImageProperties image = new ImageProperties();
            image.SpriteProperties.CssClass = "dxsc-apt-" + type.ToString().ToLowerInvariant();
            return new AppointmentImageInfo(type, image);
        }
    }
}

namespace DevExpress.Web.ASPxScheduler.Rendering {
    using System;
    using DevExpress.XtraScheduler;
    using SchedulerViewBase = DevExpress.Web.ASPxScheduler.SchedulerViewBase;
    /// <summary>The layout of the week and month views: per resource, one week row per week of the visible interval.</summary>
    public class WebWeekViewInfoBase : WebViewInfoBase<WebWeekBase> {
        public WebWeekViewInfoBase(SchedulerViewBase view) : base(view) { }
        protected override TimeIntervalCollection CreateVisibleIntervals() {
            TimeIntervalCollection result = new TimeIntervalCollection();
            TimeInterval interval = VisibleInterval;
            for(DateTime start = interval.Start; start < interval.End; start = start.AddDays(7))
                result.Add(new TimeInterval(start, start.AddDays(7) < interval.End ? start.AddDays(7) : interval.End));
            return result;
        }
        protected internal override WebWeekBase CreateCellContainer(TimeInterval interval, Resource resource) { return new WebWeekBase(View, interval, resource); }
    }
}

namespace DevExpress.Web.ASPxScheduler.Rendering {
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using DevExpress.XtraScheduler;
    using SchedulerViewBase = DevExpress.Web.ASPxScheduler.SchedulerViewBase;
    /// <summary>A cell of the day views' time area (one time slot of a day, for a resource).</summary>
    public class WebTimeCell : IWebTimeCell {
        TableCell contentCell;
        public WebTimeCell(TimeInterval interval, Resource resource, ASPxScheduler control) { Interval = interval; Resource = resource; Control = control; }
        public TimeInterval Interval { get; private set; }
        public Resource Resource { get; private set; }
        public ASPxScheduler Control { get; private set; }
        public TableCell ContentCell { get { return contentCell ?? (contentCell = new TableCell()); } }
    }
    /// <summary>A day's cell of the all-day area.</summary>
    public class WebAllDayAreaCell : WebTimeCell {
        public WebAllDayAreaCell(TimeInterval interval, Resource resource, ASPxScheduler control) : base(interval, resource, control) { }
    }
    public class WebTimeCellCollection {
        public List<WebTimeCell> Cells { get; } = new List<WebTimeCell>();
    }
    /// <summary>A day of a day view for one resource: its time cells (one per slot) and its all-day cell.</summary>
    public class WebDayViewColumn : IWebViewInfo, IWebCellContainer {
        /// <summary>The length of a time cell.</summary>
        public static readonly TimeSpan TimeSlot = TimeSpan.FromMinutes(30);
        public WebDayViewColumn(SchedulerViewBase view, TimeInterval interval, Resource resource) {
            Interval = interval;
            Resource = resource;
            Cells = new WebTimeCellCollection();
            for(DateTime start = interval.Start; start < interval.End; start += TimeSlot)
                Cells.Cells.Add(new WebTimeCell(new TimeInterval(start, start + TimeSlot), resource, view.Control));
            AllDayCell = new WebAllDayAreaCell(interval, resource, view.Control);
        }
        public TimeInterval Interval { get; private set; }
        public Resource Resource { get; private set; }
        public WebTimeCellCollection Cells { get; private set; }
        public WebAllDayAreaCell AllDayCell { get; private set; }
    }
    /// <summary>A row of the all-day area: the all-day cells of a resource's days.</summary>
    public class WebAllDayAreaCellContainer : IWebCellContainer {
        readonly List<IWebTimeCell> cells;
        public WebAllDayAreaCellContainer(IEnumerable<WebAllDayAreaCell> cells) { this.cells = cells.Cast<IWebTimeCell>().ToList(); }
        public int CellCount { get { return cells.Count; } }
        public IWebTimeCell this[int index] { get { return cells[index]; } }
    }
    /// <summary>A resource's header over (or beside) the view's visible intervals, with the header options it shows by.</summary>
    public class WebResourceHeaderBase : WebHeaderItemBase {
        public WebResourceHeaderBase(TimeIntervalCollection intervals, Resource resource, ASPxSchedulerResourceHeaderOptions options, ASPxScheduler scheduler)
            : base(intervals.Count == 0 ? null : new TimeInterval(intervals.Start, intervals.End), resource, scheduler) { Intervals = intervals; Options = options; }
        public TimeIntervalCollection Intervals { get; private set; }
        public ASPxSchedulerResourceHeaderOptions Options { get; private set; }
    }
    public class WebHorizontalResourceHeader : WebResourceHeaderBase {
        public WebHorizontalResourceHeader(TimeIntervalCollection intervals, Resource resource, ASPxSchedulerResourceHeaderOptions options, ASPxScheduler scheduler) : base(intervals, resource, options, scheduler) { }
    }
    public class WebVerticalResourceHeader : WebResourceHeaderBase {
        public WebVerticalResourceHeader(TimeIntervalCollection intervals, Resource resource, ASPxSchedulerResourceHeaderOptions options, ASPxScheduler scheduler) : base(intervals, resource, options, scheduler) { }
    }
    /// <summary>The header above the time ruler: the view's visible interval.</summary>
    public class WebTimeRulerHeader : WebHeaderItemBase {
        public WebTimeRulerHeader(TimeInterval interval, ASPxScheduler scheduler) : base(interval, null, scheduler) { }
    }
    public class WebTimeRulerInfo {
        public WebTimeRulerInfo(WebHeaderItemBase header) { Header = header; }
        public WebHeaderItemBase Header { get; private set; }
    }
    /// <summary>The layout of the day views: per resource, one column per day of the visible interval, and one time ruler.</summary>
    public class WebDayViewInfoBase : WebViewInfoBase<WebDayViewColumn> {
        public WebDayViewInfoBase(SchedulerViewBase view) : base(view) { }
        protected override TimeIntervalCollection CreateVisibleIntervals() {
            TimeIntervalCollection result = new TimeIntervalCollection();
            TimeInterval interval = VisibleInterval;
            for(DateTime day = interval.Start.Date; day < interval.End; day = day.AddDays(1)) result.Add(new TimeInterval(day, day.AddDays(1)));
            return result;
        }
        protected internal override WebDayViewColumn CreateCellContainer(TimeInterval interval, Resource resource) { return new WebDayViewColumn(View, interval, resource); }
        /// <summary>The all-day area of a resource's columns: one row of their all-day cells.</summary>
        public IEnumerable<WebAllDayAreaCellContainer> GetAllDayCellsContainers(IEnumerable<WebDayViewColumn> columns) {
            yield return new WebAllDayAreaCellContainer(columns.Select(c => c.AllDayCell));
        }
        public IList<WebTimeRulerInfo> TimeRulers { get { return new List<WebTimeRulerInfo> { new WebTimeRulerInfo(new WebTimeRulerHeader(VisibleInterval, View.Control)) }; } }
    }
}

namespace DevExpress.Web.ASPxScheduler.Rendering {
    using System;
    using System.Collections.Generic;
    using DevExpress.XtraScheduler;
    using SchedulerViewBase = DevExpress.Web.ASPxScheduler.SchedulerViewBase;
    /// <summary>A cell of the timeline for one resource: one day.</summary>
    public class WebSingleTimelineCell : WebTimeCell {
        public WebSingleTimelineCell(TimeInterval interval, Resource resource, ASPxScheduler control) : base(interval, resource, control) { }
    }
    /// <summary>A resource's row of the timeline: one cell per day of the visible interval.</summary>
    public class WebTimelineCells : IWebViewInfo, IWebCellContainer {
        public WebTimelineCells(SchedulerViewBase view, TimeInterval interval, Resource resource) {
            Resource = resource;
            Intervals = new TimeIntervalCollection();
            Cells = new List<WebSingleTimelineCell>();
            for(DateTime day = interval.Start.Date; day < interval.End; day = day.AddDays(1)) {
                TimeInterval dayInterval = new TimeInterval(day, day.AddDays(1));
                Intervals.Add(dayInterval);
                Cells.Add(new WebSingleTimelineCell(dayInterval, resource, view.Control));
            }
        }
        public Resource Resource { get; private set; }
        public TimeIntervalCollection Intervals { get; private set; }
        public List<WebSingleTimelineCell> Cells { get; private set; }
    }
    /// <summary>A level of the timeline's header: one header per unit of its scale.</summary>
    public class WebTimeScaleHeaderLevel {
        public WebTimeScaleHeaderLevel(TimeSpan scale) { Scale = scale; Headers = new List<WebTimeScaleHeader>(); }
        public TimeSpan Scale { get; private set; }
        public List<WebTimeScaleHeader> Headers { get; private set; }
    }
    /// <summary>The timeline's header: a level of week headers over a level of day headers.</summary>
    public class WebTimelineHeader {
        public WebTimelineHeader(TimeInterval interval, ASPxScheduler scheduler) {
            HeaderLevels = new List<WebTimeScaleHeaderLevel>();
            foreach(TimeSpan scale in new[] { TimeSpan.FromDays(7), TimeSpan.FromDays(1) }) {
                WebTimeScaleHeaderLevel level = new WebTimeScaleHeaderLevel(scale);
                for(DateTime start = interval.Start; start < interval.End; start += scale)
                    level.Headers.Add(new WebTimeScaleHeader(new TimeInterval(start, start + scale < interval.End ? start + scale : interval.End), scale, scheduler));
                HeaderLevels.Add(level);
            }
        }
        public List<WebTimeScaleHeaderLevel> HeaderLevels { get; private set; }
    }
    /// <summary>The timeline's layout: a row of day cells per resource, under its header.</summary>
    public class WebTimelineViewInfoBase : WebViewInfoBase<WebTimelineCells> {
        public WebTimelineViewInfoBase(SchedulerViewBase view) : base(view) { }
        protected internal override WebTimelineCells CreateCellContainer(TimeInterval interval, Resource resource) { return new WebTimelineCells(View, interval, resource); }
        public WebTimelineHeader Header { get { return new WebTimelineHeader(VisibleInterval, View.Control); } }
    }
}

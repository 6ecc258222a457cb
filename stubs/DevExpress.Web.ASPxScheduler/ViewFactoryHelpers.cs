// Stand-in: the web scheduler's factory helpers of the day, work-week, full-week, week, month and timeline views (053's Bootstrap
// views derive from them); each lays its view out as one row of day cells per resource over the visible interval.
using System;
using DevExpress.Web.ASPxScheduler.Rendering;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler.Internal.BarManager {
    /// <summary>Makes the namespace that 053's week and timeline factory helpers import (they use none of its types).</summary>
    public static class SchedulerBarManagerNamespace { }
}

namespace DevExpress.Web.ASPxScheduler.Controls {
    /// <summary>Makes the namespace that 053's scheduler files import, for 053's assembly.</summary>
    public static class SchedulerControlsNamespace { }
}

namespace DevExpress.Web.ASPxScheduler.Internal {
    /// <summary>A row of a view for one resource: one date cell per day of its interval.</summary>
    public class WebDayCellsRow : IWebViewInfo, IWebCellContainer {
        public WebDayCellsRow(SchedulerViewBase view, TimeInterval interval, Resource resource) {
            Interval = interval;
            Resource = resource;
            Cells = new WebDateCellCollection();
            for(DateTime day = interval.Start.Date; day < interval.End; day = day.AddDays(1))
                Cells.Add(new WebDateCell(new TimeInterval(day, day.AddDays(1)), resource, false, view.Control));
        }
        public Resource Resource { get; private set; }
        public TimeInterval Interval { get; private set; }
        public WebDateCellCollection Cells { get; private set; }
        public int CellCount { get { return Cells.Count; } }
        public IWebTimeCell this[int index] { get { return Cells[index]; } }
    }
    public class WebDayCellsViewInfo : WebViewInfoBase<WebDayCellsRow> {
        public WebDayCellsViewInfo(SchedulerViewBase view) : base(view) { }
        protected internal override WebDayCellsRow CreateCellContainer(TimeInterval interval, Resource resource) { return new WebDayCellsRow(View, interval, resource); }
    }
    public class DayCellsContinuousCellsInfosCalculator : IContinuousCellsInfosCalculator { }
    /// <summary>Whatever the grouping, the view is laid out as rows of day cells.</summary>
    public class DayCellsViewStrategy : ViewGroupTypeStrategy {
        public override IContinuousCellsInfosCalculator CreateVisuallyContinuousCellsInfosCalculator(bool alternate) { return new DayCellsContinuousCellsInfosCalculator(); }
        public override ISchedulerWebViewInfoBase CreateWebViewInfo(SchedulerViewBase view) { return new WebDayCellsViewInfo(view); }
    }
    public abstract class DayCellsViewFactoryHelper : ViewFactoryHelper {
        public override ViewGroupTypeStrategy CreateGroupByNoneStrategy() { return new DayCellsViewStrategy(); }
        public override ViewGroupTypeStrategy CreateGroupByDateStrategy() { return new DayCellsViewStrategy(); }
        public override ViewGroupTypeStrategy CreateGroupByResourceStrategy() { return new DayCellsViewStrategy(); }
        public override AppointmentBaseLayoutCalculator CreateAppointmentLayoutCalculator(ISchedulerWebViewInfoBase viewInfo, AppointmentContentLayoutCalculator contentCalculator, bool alternate) {
            return new AppointmentBaseLayoutCalculator();
        }
        public override AppointmentContentLayoutCalculator CreateAppointmentContentLayoutCalculator(ISchedulerWebViewInfoBase viewInfo, bool alternate) {
            return new AppointmentContentLayoutCalculator();
        }
    }
    public class DayViewFactoryHelper : DayCellsViewFactoryHelper { }
    public class WorkWeekViewFactoryHelper : DayViewFactoryHelper { }
    public class FullWeekViewFactoryHelper : WorkWeekViewFactoryHelper { }
    public class WeekViewFactoryHelper : DayCellsViewFactoryHelper { }
    public class MonthViewFactoryHelper : WeekViewFactoryHelper { }
    public class TimelineViewFactoryHelper : DayCellsViewFactoryHelper { }
}

namespace DevExpress.Web.ASPxScheduler.Printing {
    /// <summary>Makes the namespace that 053's work-week view imports (it uses none of its types).</summary>
    public static class SchedulerPrintingNamespace { }
}

namespace DevExpress.Web.ASPxScheduler.Internal.Rendering.UI {
    /// <summary>Makes the namespace that 053's week view imports (it uses none of its types).</summary>
    public static class SchedulerRenderingUINamespace { }
}

namespace DevExpress.XtraScheduler.Internal {
    /// <summary>Makes the namespace that 053's day and work-week files import (they use none of its types), for 053's assembly.</summary>
    public static class SchedulerCoreInternalNamespace { }
}

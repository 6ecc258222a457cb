// Stand-in for the outside WPF scheduler's date-navigator settings and trace source (DevExpress.Xpf.Scheduling): ties a date navigator
// to a scheduler; compiled into the fragment 010's assembly.
using System;
using System.Diagnostics;
using DevExpress.Xpf.Editors.DateNavigator;
using DevExpress.Mvvm;

namespace DevExpress.Xpf.Scheduling {
    public class SchedulerDateNavigatorStyleSettings {
        public SchedulerControl Scheduler { get; set; }
        public DateNavigator DateNavigator { get; set; }
        public bool BoldAppointmentDates { get; set; }
        /// <summary>Scrolling is allowed while the month shown still meets the scheduler's limit interval.</summary>
        public bool ValidateScroll(DateTime dateTime, DateTime startDate, DateTime endDate) {
            if(Scheduler == null) return true;
            DateTimeRange limit = Scheduler.LimitInterval;
            return dateTime >= limit.Start.Date && dateTime < limit.End;
        }
    }
}

namespace DevExpress.XtraScheduler.Internal.Diagnostics {
    public static class SchedulerTraceSource {
        static readonly TraceSource source = new TraceSource("DevExpress.Xpf.Scheduling", SourceLevels.Warning);
        public static void Trace(int level, string format, params object[] args) {
            TraceEventType type = level <= 1 ? TraceEventType.Error : level == 2 ? TraceEventType.Warning : level == 3 ? TraceEventType.Information : TraceEventType.Verbose;
            source.TraceEvent(type, level, format, args);
        }
    }
}

// Stand-in for the web scheduler's members that the Bootstrap scheduler's template builders (053) read: a view's factory helper
// and visible intervals, the scheduler's control-level templates, grouping and first day of the week.
using System;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler {
    public partial class SchedulerViewBase {
        Internal.ViewFactoryHelper factoryHelper;
        /// <summary>The helper that lays the view out (made once by CreateFactoryHelper).</summary>
        public Internal.ViewFactoryHelper FactoryHelper { get { return factoryHelper ?? (factoryHelper = CreateFactoryHelper()); } }
        /// <summary>The intervals the view shows from the scheduler's start date (one: the visible interval).</summary>
        public TimeIntervalCollection GetVisibleIntervals() {
            return new TimeIntervalCollection { GetVisibleInterval(Control == null ? DateTime.Today : Control.Start) };
        }
    }

    public partial class ASPxScheduler {
        SchedulerTemplates templates;
        /// <summary>The templates that all views use where a view sets none of its own.</summary>
        public SchedulerTemplates Templates { get { return templates ?? (templates = new SchedulerTemplates()); } }
        /// <summary>How the views group their columns (the active view's grouping; setting it sets every view's).</summary>
        public SchedulerGroupType GroupType {
            get { return ActiveView == null ? SchedulerGroupType.None : ActiveView.GroupType; }
            set { for(int i = 0; i < Views.Count; i++) Views[i].GroupType = value; }
        }
        /// <summary>The day the week and month views start their weeks on.</summary>
        public DayOfWeek FirstDayOfWeek { get; set; } = DayOfWeek.Sunday;
    }
}

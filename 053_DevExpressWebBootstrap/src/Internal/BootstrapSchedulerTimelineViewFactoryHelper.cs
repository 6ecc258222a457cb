/*
 * Empty subclass of TimelineViewFactoryHelper; BootstrapTimelineView.CreateFactoryHelper creates
 * it.
 */
using DevExpress.Web.ASPxScheduler.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerTimelineViewFactoryHelper : TimelineViewFactoryHelper {
		public BootstrapSchedulerTimelineViewFactoryHelper() {
		}
	}
}

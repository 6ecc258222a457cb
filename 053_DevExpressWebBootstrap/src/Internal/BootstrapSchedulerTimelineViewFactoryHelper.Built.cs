/*
 * Declares a timeline view factory helper for the Bootstrap scheduler that only calls the
 * TimelineViewFactoryHelper constructor and adds or overrides nothing.
 */
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Controls;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Internal.BarManager;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Services;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerTimelineViewFactoryHelper : TimelineViewFactoryHelper {
		public BootstrapSchedulerTimelineViewFactoryHelper() : base() {
		}
	}
}

/*
 * Declares the week view factory helper that BootstrapWeekView.CreateFactoryHelper returns; it
 * calls the base constructor and adds nothing.
 */
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Controls;
using DevExpress.Web.ASPxScheduler.Rendering;
using DevExpress.Web.ASPxScheduler.Internal.BarManager;
using DevExpress.XtraScheduler.Services;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerWeekViewFactoryHelper : WeekViewFactoryHelper {
		public BootstrapSchedulerWeekViewFactoryHelper() : base() { }
	}
}

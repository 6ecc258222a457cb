/*
 * Empty subclass of MonthViewFactoryHelper; BootstrapMonthView.CreateFactoryHelper creates it.
 */
using DevExpress.Web.ASPxScheduler.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BootstrapSchedulerMonthViewFactoryHelper : MonthViewFactoryHelper {
		public BootstrapSchedulerMonthViewFactoryHelper() {
		}
	}
}

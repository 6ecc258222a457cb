/*
 * A month-view builder that reuses the week-view date-cell handling unchanged.
 */
namespace DevExpress.Web.Bootstrap.Internal {

	public class BootstrapSchedulerMonthViewTemplatesBuilder : BootstrapSchedulerWeekViewTemplatesBuilder {
	}
}

/*
 * Scheduler view contract that exposes its CSS class settings through one read-only property.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	public interface IBootstrapSchedulerView {
		BootstrapSchedulerCssClassesBase CssClasses { get; }
	}
}

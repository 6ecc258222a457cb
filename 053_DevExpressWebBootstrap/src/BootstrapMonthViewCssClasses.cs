/*
 * Month view settings inherit the week view's CSS classes unchanged.
 */
namespace DevExpress.Web.Bootstrap {
	public class BootstrapMonthViewCssClasses : BootstrapWeekViewCssClasses {
		public BootstrapMonthViewCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
			: base(view) {
		}
	}
}

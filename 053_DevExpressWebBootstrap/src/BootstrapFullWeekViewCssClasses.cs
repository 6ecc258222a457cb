/*
 * Full-week view settings reuse the day view's CSS classes without adding any.
 */
namespace DevExpress.Web.Bootstrap {
	public class BootstrapFullWeekViewCssClasses : BootstrapDayViewCssClasses {
		public BootstrapFullWeekViewCssClasses(DevExpress.Web.ASPxScheduler.SchedulerViewBase view)
			: base(view) {
		}
	}
}

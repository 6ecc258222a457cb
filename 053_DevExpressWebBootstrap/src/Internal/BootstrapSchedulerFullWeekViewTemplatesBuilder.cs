/*
 * Declares a full-week view builder with no members of its own, so it uses the day-view template
 * registration and container generation exactly as inherited.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	#region using
	using System.Linq.Expressions;
	using System.Web.UI;
	using DevExpress.Data;
	using DevExpress.Utils;
	using DevExpress.Web;
	using DevExpress.Web.ASPxScheduler;
	using DevExpress.Web.ASPxScheduler.Drawing;
	using DevExpress.Web.ASPxScheduler.Rendering;
	using DevExpress.XtraScheduler;
	using DevExpress.XtraScheduler.Drawing;
	using DevExpress.XtraScheduler.Internal;
	#endregion

	public class BootstrapSchedulerFullWeekViewTemplatesBuilder : BootstrapSchedulerDayViewTemplatesBuilder {
	}
}

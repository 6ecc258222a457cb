/*
 * A work-week view builder with no members of its own; it reuses the day-view registration and
 * container generation unchanged.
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
	#endregion

	public class BootstrapSchedulerWorkWeekViewTemplatesBuilder : BootstrapSchedulerDayViewTemplatesBuilder {
	}
}

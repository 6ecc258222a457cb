/*
 * Gives the full-week view its own styles helper type that adds no behavior: the constructor hands
 * the view, view info and control styles to DayViewStylesHelper, which produces every style.
 */
using System.Web.UI;
using System.Web.UI.WebControls;

using DevExpress.Utils;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Rendering;
using DevExpress.XtraScheduler;
using DevExpress.Web;
using DevExpress.Data;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxScheduler.Internal {
	#region FullWeekViewStylesHelper
	public class FullWeekViewStylesHelper : DayViewStylesHelper {
		#region Constructor
		public FullWeekViewStylesHelper(SchedulerViewBase view, ISchedulerWebViewInfoBase viewInfo, ASPxSchedulerStylesBase controlStyles)
			: base(view, viewInfo, controlStyles) {
		}
		#endregion
	}
	#endregion
}

/*
 * Styles helper for the week view: date-cell styling comes unchanged from the horizontal week
 * base, and InnerStyles is read from the WeekView, which the base casts to WeekViewStyles.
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
	#region WeekViewStylesHelper
	public class WeekViewStylesHelper : HorizontalWeekViewStylesHelperBase {
		public WeekViewStylesHelper(SchedulerViewBase view, ISchedulerWebViewInfoBase viewInfo, ASPxSchedulerStylesBase controlStyles)
			: base(view, viewInfo, controlStyles) {
		}
		#region Properties
		/// <summary>
		/// The cast means this helper must be built with a WeekView.
		/// </summary>
		internal WeekView View { get { return (WeekView)base.View; } }
		protected internal override ASPxSchedulerStylesBase InnerStyles { get { return View.InnerStyles; } }
		#endregion
	}
	#endregion
}

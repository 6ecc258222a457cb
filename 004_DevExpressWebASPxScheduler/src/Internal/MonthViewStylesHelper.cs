/*
 * Styles helper for the month view that reuses the horizontal week date-cell logic, reads styles
 * from the MonthView's InnerStyles, and changes only how resource colors are applied, so cell
 * shading alternates from one month to the next.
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
	#region MonthViewStylesHelper
	public class MonthViewStylesHelper : HorizontalWeekViewStylesHelperBase {
		public MonthViewStylesHelper(SchedulerViewBase view, ISchedulerWebViewInfoBase viewInfo, ASPxSchedulerStylesBase controlStyles)
			: base(view, viewInfo, controlStyles) {
		}
		#region Properties
		internal MonthView View { get { return (MonthView)base.View; } }
		protected internal override ASPxSchedulerStylesBase InnerStyles { get { return View.InnerStyles; } }
		#endregion
		/// <summary>
		/// isAlternate is true for cells whose start falls in an even month; those get the Cell
		/// colors and odd months get the CellLight colors, e.g. a March cell uses CellLight and
		/// CellLightBorder.
		/// </summary>
		protected internal override void ApplyColorSchemaToStyle(CellBodyStyle style, SchedulerColorSchema resourceColorSchema, bool isAlternate) {
			if (isAlternate) {
				style.BackColor = resourceColorSchema.Cell;
				style.Border.BorderColor = resourceColorSchema.CellBorder;
			}
			else {
				style.BackColor = resourceColorSchema.CellLight;
				style.Border.BorderColor = resourceColorSchema.CellLightBorder;
			}
		}
	}
	#endregion
}

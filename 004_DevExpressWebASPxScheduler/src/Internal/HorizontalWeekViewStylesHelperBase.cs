/*
 * Builds appearance styles for date cells in the horizontal week layouts. GetStyle handles only
 * date cell bodies and date cell headers, builds a new style object for each call, lets the
 * control raise its customize-element-style event on it, and passes every other element type to
 * the base StylesHelper. A body style stacks the defaults, then the resource color schema, then
 * the DateCellBody style; a header picks today or ordinary date styling from the isAlternate flag.
 * Subclasses supply InnerStyles, which must be a WeekViewStyles or the Styles cast fails.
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
	#region HorizontalWeekViewStylesHelperBase
	public abstract class HorizontalWeekViewStylesHelperBase : StylesHelper {
		protected HorizontalWeekViewStylesHelperBase(SchedulerViewBase view, ISchedulerWebViewInfoBase viewInfo, ASPxSchedulerStylesBase controlStyles)
			: base(view, viewInfo, controlStyles) {
		}
		internal WeekViewStyles Styles { get { return (WeekViewStyles)InnerStyles; } }
		public override AppearanceStyleBase GetStyle(WebElementType type, DevExpress.XtraScheduler.Drawing.ITimeCell timeCell, bool isAlternate) {
			AppearanceStyleBase result = null;
			switch (type) {
				case WebElementType.DateCellBody:
					result = GetDateCellBodyStyle(timeCell);
					break;
				case WebElementType.DateCellHeader:
					result = GetDateCellHeaderStyle(isAlternate);
					break;
			}
			// A null result means the type was neither date element, so the customize event is not
			// raised here and the base helper decides the style.
			if (result != null) {
				if ((View != null) && (View.Control != null))
					View.Control.RaiseCustomizeElementStyle(result, type, timeCell, isAlternate);
				return result;
			}
			else {
				return base.GetStyle(type, timeCell, isAlternate);
			}
		}
		public virtual CellBodyStyle GetDateCellBodyStyle(DevExpress.XtraScheduler.Drawing.ITimeCell timeCell) {
			CellBodyStyle cell = CreateCellBodyStyle();
			// The order sets precedence: defaults first, then schema colors, then DateCellBody, so
			// values set in DateCellBody override both.
			cell.CopyFrom(Styles.GetDefaultDateCellBodyStyle());
			if (timeCell != null) {
				SchedulerColorSchema schema = ResourceColorSchemaHelper.GetResourceColorSchema(timeCell.Resource, ViewInfo, ResourceColorSchemas);
				// The alternate flag is true for cells starting in an even month, e.g. February (2
				// % 2 == 0) gives true and March gives false; this class's ApplyColorSchemaToStyle
				// ignores it, while an override can use it.
				ApplyColorSchemaToStyle(cell, schema, (timeCell.Interval.Start.Month % 2 == 0));
			}
			cell.CopyFrom(Styles.DateCellBody);
			RenderUtils.AppendCssClass(cell, "dxsc-date-cell-body");
			return cell;
		}
		protected internal virtual void ApplyColorSchemaToStyle(CellBodyStyle style, SchedulerColorSchema resourceColorSchema, bool isAlternate) {
			style.BackColor = resourceColorSchema.Cell;
			style.Border.BorderColor = resourceColorSchema.CellBorder;
		}
		protected internal virtual CellBodyStyle CreateCellBodyStyle() {
			return new CellBodyStyle();
		}
		public virtual HeaderStyle GetDateCellHeaderStyle(bool isAlternate) {
			HeaderStyle cell = CreateHeaderStyle();
			// Here isAlternate selects today's header styling and CSS class rather than an
			// alternating row.
			if (isAlternate) {
				cell.CopyFrom(Styles.GetDefaultTodayCellHeaderStyle());
				cell.CopyFrom(Styles.TodayCellHeader);
				RenderUtils.AppendCssClass(cell, "dxsc-today-cell-head");
			}
			else {
				cell.CopyFrom(Styles.GetDefaultDateCellHeaderStyle());
				cell.CopyFrom(Styles.DateCellHeader);
				RenderUtils.AppendCssClass(cell, "dxsc-date-cell-head");
			}
			return cell;
		}
	}
	#endregion
}

/*
 * Builds date-cell body template containers for the week view, one per cell of each WebWeekBase
 * handed in by CreateContainers. The month view builder also inherits it. Generation is skipped
 * with null when there is neither a DateCellBodyTemplate nor an HtmlTimeCellPrepared handler.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	#region using
	using System;
	using System.Collections.Generic;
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

	public class BootstrapSchedulerWeekViewTemplatesBuilder : BootstrapSchedulerViewTemplatesBuilder<WeekViewTemplates, WebWeekViewInfoBase, WebWeekBase> {
		protected override void RegisterTemplateBuilders() {
			RegisterTemplateBuilder<HtmlTimeCellMetadata>(v => v.DateCellBodyTemplate, GetDateCellBodyTemplateContainers);
		}
		protected IEnumerable<HtmlTimeCellMetadata> GetDateCellBodyTemplateContainers(ITemplate template) {
			if(template == null && !Owner.Scheduler.HasHtmlTimeCellPreparedHandler())
				return null;
			return CreateContainers<HtmlTimeCellMetadata>(GetDateCellBodyTemplateContainers);
		}
		IEnumerable<HtmlTimeCellMetadata> GetDateCellBodyTemplateContainers(WebWeekBase week, TimeIntervalCollection visibleIntervals) {
			for(int ci = 0; ci < week.CellCount; ci++) {
				WebDateCell cell = week.Cells[ci];
				// The key parts are the week's index among the visible intervals and the cell
				// index; cell 4 of the first visible week gives 0 and 4.
				string id = GetResourceTimeIntervalKey(visibleIntervals.IndexOf(week.Interval), ci, cell.Resource);
				// The container wraps only the cell's Content, while the metadata keeps the whole
				// cell.
				yield return new HtmlTimeCellMetadata(cell, new DateCellBodyTemplateContainer(cell.Content), id);
			}
		}
	}
}

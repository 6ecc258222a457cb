/*
 * Builds template containers for the timeline view's cell body and date header templates. Cell
 * bodies are produced per cell group through CreateContainers. They are skipped with null when
 * neither a template nor an HtmlTimeCellPrepared handler exists. Date headers are walked level by
 * level across the view header and keyed by scale and interval position.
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

	public class BootstrapSchedulerTimelineViewTemplatesBuilder : BootstrapSchedulerViewTemplatesBuilder<TimelineViewTemplates, WebTimelineViewInfoBase, WebTimelineCells> {
		protected override void RegisterTemplateBuilders() {
			RegisterTemplateBuilder<HtmlTimeCellMetadata>(v => v.TimelineCellBodyTemplate, GetTimelineCellBodyTemplateContainers);
			RegisterTemplateBuilder(v => v.TimelineDateHeaderTemplate, GetTimelineDateHeaderTemplateContainers);
		}
		protected IEnumerable<HtmlTimeCellMetadata> GetTimelineCellBodyTemplateContainers(ITemplate template) {
			// The null result depends on both conditions; a prepared-cell handler alone is enough
			// to build containers with no template set.
			if(template == null && !Owner.Scheduler.HasHtmlTimeCellPreparedHandler())
				return null;
			return CreateContainers<HtmlTimeCellMetadata>(GetTimelineCellBodyTemplateContainers);
		}
		IEnumerable<HtmlTimeCellMetadata> GetTimelineCellBodyTemplateContainers(WebTimelineCells cells, TimeIntervalCollection visibleIntervals) {
			for(int ci = 0; ci < cells.Cells.Count; ci++) {
				WebSingleTimelineCell cell = cells.Cells[ci];
				// Unlike the day and week builders, this always uses 0 as the first key part. The
				// second part is the position of the cell's interval within cells.Intervals, not
				// the loop counter ci.
				string id = GetResourceTimeIntervalKey(0, cells.Intervals.IndexOf(cell.Interval), cell.Resource);
				yield return new HtmlTimeCellMetadata(cell, new TimelineCellBodyTemplateContainer(cell), id);
			}
		}
		protected IEnumerable<ContainerMetadata> GetTimelineDateHeaderTemplateContainers() {
			WebTimelineViewInfoBase viewInfo = GetViewInfo();
			WebTimelineHeader header = viewInfo.Header;
			// Outer loop over scale levels and inner loop over each level's headers, so headers
			// come out level by level in order.
			for(int scaleIndex = 0; scaleIndex < header.HeaderLevels.Count; scaleIndex++) {
				WebTimeScaleHeaderLevel level = header.HeaderLevels[scaleIndex];
				for(int intervalIndex = 0; intervalIndex < level.Headers.Count; intervalIndex++) {
					WebTimeScaleHeader h = level.Headers[intervalIndex];
					TimelineDateHeaderTemplateContainer container = new TimelineDateHeaderTemplateContainer(h);
					// The third header on the second scale level is keyed s1_i2.
					yield return new ContainerMetadata(container, string.Format("s{0}_i{1}", scaleIndex, intervalIndex));
				}
			}
		}
	}
}

/*
 * Builds, for each day-view template slot, a sequence of template containers paired with string
 * keys. RegisterTemplateBuilders links each DayViewTemplates property to a generator method. The
 * time-cell generator hands a per-column generator to CreateContainers. Keys either come from
 * GetResourceTimeIntervalKey (interval index, cell index, resource) or are fixed strings such as
 * rightCorner and tr0.
 */
namespace DevExpress.Web.Bootstrap.Internal {
	#region using
	using System;
	using System.Collections.Generic;
	using System.Linq;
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

	public class BootstrapSchedulerDayViewTemplatesBuilder : BootstrapSchedulerViewTemplatesBuilder<DayViewTemplates, WebDayViewInfoBase, WebDayViewColumn> {
		protected override void RegisterTemplateBuilders() {
			RegisterTemplateBuilder(v => v.VerticalAppointmentTemplate, GetVerticalAppointmentTemplateContainers);
			RegisterTemplateBuilder(v => v.AllDayAreaTemplate, GetAllDayAreaTemplateContainers);
			RegisterTemplateBuilder(v => v.RightTopCornerTemplate, GetRightTopCornerTemplateContainers);
			RegisterTemplateBuilder(v => v.TimeRulerHeaderTemplate, GetTimeRulerHeaderTemplateContainers);
			// Only this registration uses HtmlTimeCellMetadata, whose items carry the cell itself
			// alongside its container and key.
			RegisterTemplateBuilder<HtmlTimeCellMetadata>(v => v.TimeCellBodyTemplate, GetTimeCellBodyTemplateContainers);
		}
		protected IEnumerable<HtmlTimeCellMetadata> GetTimeCellBodyTemplateContainers(ITemplate template) {
			// Null is returned only when both the template and the prepared-cell handler are
			// absent; if either exists, containers are still built.
			if(template == null && !Owner.Scheduler.HasHtmlTimeCellPreparedHandler())
				return null;
			return CreateContainers<HtmlTimeCellMetadata>(GetTimeCellBodyTemplateContainers);
		}
		protected IEnumerable<HtmlTimeCellMetadata> GetTimeCellBodyTemplateContainers(WebDayViewColumn column, TimeIntervalCollection visibleIntervals) {
			for(int ci = 0; ci < column.Cells.Cells.Count; ci++) {
				WebTimeCell cell = column.Cells.Cells[ci];
				// The first key part is the column's position among the visible intervals and the
				// second is the cell's position in the column, so the third cell of the second
				// visible column gives 1 and 2.
				string id = GetResourceTimeIntervalKey(visibleIntervals.IndexOf(column.Interval), ci, cell.Resource);
				yield return new HtmlTimeCellMetadata(cell, new TimeCellBodyTemplateContainer(cell), id);
			}
		}
		protected IEnumerable<ContainerMetadata> GetVerticalAppointmentTemplateContainers() {
			VerticalAppointmentTemplateItems items = new VerticalAppointmentTemplateItems();
			foreach(AppointmentViewInfo viewInfo in View.GetAppointments().Select(
				apt => new AppointmentViewInfo(apt, View.Control.TimeZoneHelper))) {
				// Each appointment gets its own container keyed by its client id, and all of them
				// share the one items object created above.
				yield return new ContainerMetadata(new VerticalAppointmentTemplateContainer(viewInfo, items), View.Control.GetAppointmentClientId(viewInfo.Appointment));
			}
		}
		protected IEnumerable<ContainerMetadata> GetAllDayAreaTemplateContainers() {
			WebDayViewInfoBase viewInfo = GetViewInfo();
			return viewInfo.ResourcesCellContainers.SelectMany((columns,ci) => {
				return viewInfo.GetAllDayCellsContainers(columns).SelectMany((ac,aci) => {
					List<ContainerMetadata> items = new List<ContainerMetadata>();
					for(int i = 0; i < ac.CellCount; i++) {
						AllDayAreaTemplateContainer container = new AllDayAreaTemplateContainer((WebAllDayAreaCell)ac[i]);
						// Keys use the all-day container's index within its resource column group
						// (aci), the cell index and the cell's resource.
						items.Add(new ContainerMetadata(container, GetResourceTimeIntervalKey(aci, i, container.Resource)));
					}
					return items;
				});
			});
		}
		protected IEnumerable<ContainerMetadata> GetRightTopCornerTemplateContainers() {
			yield return new ContainerMetadata(new RightTopCornerTemplateContainer(), "rightCorner");
		}
		protected IEnumerable<ContainerMetadata> GetTimeRulerHeaderTemplateContainers() {
			return GetViewInfo().TimeRulers.Select((tr, index) => {
				TimeRulerHeaderTemplateContainer container = new TimeRulerHeaderTemplateContainer((WebTimeRulerHeader)tr.Header);
				// Keys follow ruler order: the first ruler is tr0 and the second is tr1.
				return new ContainerMetadata(container, string.Format("tr{0}", index));
			});
		}
	}
}

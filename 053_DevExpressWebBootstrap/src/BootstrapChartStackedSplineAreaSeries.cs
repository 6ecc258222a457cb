/*
 * Describes a stacked spline-area series. It adds nothing to the area-series base except a fixed
 * "type" entry of StackedSplineArea, appended after the base has collected its JSON properties.
 */
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Bootstrap.Internal;
using System.Collections.Generic;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapChartStackedSplineAreaSeries : BootstrapChartAreaSeriesBase {
		public BootstrapChartStackedSplineAreaSeries()
			: base() {
		}
		public BootstrapChartStackedSplineAreaSeries(System.Web.UI.IDataSourceViewSchemaAccessor owner)
			: base(owner) {
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);

			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", new JsonPropertyValueGetter(() => SeriesType.StackedSplineArea)));
		}
	}
}

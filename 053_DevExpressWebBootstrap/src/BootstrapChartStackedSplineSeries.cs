/*
 * Describes a stacked-spline series. It adds nothing to the point-series base except a fixed
 * "type" entry of StackedSpline, appended after the base has collected its JSON properties.
 */
using System.Collections.Generic;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Bootstrap;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapChartStackedSplineSeries : BootstrapChartPointSeriesBase {
		public BootstrapChartStackedSplineSeries()
			:base() {
		}
		public BootstrapChartStackedSplineSeries(System.Web.UI.IDataSourceViewSchemaAccessor owner)
			: base(owner) { 
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);

			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", new JsonPropertyValueGetter(() => SeriesType.StackedSpline)));
		}
	}
}

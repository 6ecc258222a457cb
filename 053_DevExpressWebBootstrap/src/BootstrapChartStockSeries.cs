/*
 * Describes a stock series. It adds nothing to the financial-series base except a fixed "type"
 * entry of Stock, appended after the base has collected its JSON properties.
 */
using System.Collections.Generic;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Bootstrap;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapChartStockSeries : BootstrapChartFinancialSeriesBase {
		public BootstrapChartStockSeries()
			:base() {
		}
		public BootstrapChartStockSeries(System.Web.UI.IDataSourceViewSchemaAccessor owner)
			: base(owner) {
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);

			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", new JsonPropertyValueGetter(() => SeriesType.Stock)));
		}
	}
}

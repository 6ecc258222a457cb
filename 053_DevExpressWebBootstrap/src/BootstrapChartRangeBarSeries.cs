/*
 * Describes a range-bar series. It adds nothing to the range base except a fixed "type" entry of
 * RangeBar, appended after the base has collected its JSON properties.
 */
using System.Collections.Generic;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapChartRangeBarSeries : BootstrapChartRangeSeriesBase {
		public BootstrapChartRangeBarSeries()
			: base() {
		}
		public BootstrapChartRangeBarSeries(System.Web.UI.IDataSourceViewSchemaAccessor owner)
			: base(owner) {
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);

			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", new JsonPropertyValueGetter(() => SeriesType.RangeBar)));
		}
	}
}

/*
 * Describes a range-area chart series. It takes the two range value fields from its base and adds
 * a Point settings object. When its JSON properties are collected it adds a fixed "type" entry of
 * RangeArea. Assign copies the base state first and then the point settings.
 * GetStateManagedObjects adds the point settings to the objects the base returns.
 */
using System.Collections.Generic;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Bootstrap.Internal;
using System.Web.UI;
using DevExpress.Web.Internal;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapChartRangeAreaSeries : BootstrapChartRangeSeriesBase, IBootstrapChartPointSeries {
		BootstrapChartPointSettings pointSettings;

		public BootstrapChartRangeAreaSeries()
			: base() {
		}
		public BootstrapChartRangeAreaSeries(System.Web.UI.IDataSourceViewSchemaAccessor owner)
			: base(owner) {
		}
		[Category("Settings"),
AutoFormatEnable,
DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
NotifyParentProperty(true),
PersistenceMode(PersistenceMode.InnerProperty),
JsonBasicProperty,
Description("An object defining configuration options for points in range and area series.")]
		public BootstrapChartPointSettings Point {
			get {
				// The settings are created on first read, so Point never returns null. Because
				// Assign and GetStateManagedObjects both read Point, they also create the
				// settings.
				if(pointSettings == null) {
					pointSettings = new BootstrapChartPointSettings(this);
				}
				return pointSettings;
			}
		}
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapChartRangeAreaSeries copySource = source as BootstrapChartRangeAreaSeries;
			// If the source is another series type, the base fields are still copied and Point is
			// left unchanged.
			if(copySource != null) {
				this.Point.Assign(copySource.Point);
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);

			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", new JsonPropertyValueGetter(() => SeriesType.RangeArea)));
		}
		protected override IStateManager[] GetStateManagedObjects() {
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Point });
		}
	}
}

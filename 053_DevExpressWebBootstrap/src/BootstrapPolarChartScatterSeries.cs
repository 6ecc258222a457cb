/*
 * Describes one scatter series of a polar chart: point and value error bar settings objects
 * created on first use, copying from another scatter series, a fixed type entry for the JSON
 * property list, and merged state tracking. Each override calls its base version before adding
 * this series' own members. The settings objects are created only in their getters, and Assign and
 * GetStateManagedObjects both go through those getters.
 */
using System.ComponentModel;
using System.Collections.Generic;
using DevExpress.Web.Internal;
using System.Web.UI;
using DevExpress.Web.Bootstrap.Internal;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapPolarChartScatterSeries : BootstrapPolarChartSeriesBase, IBootstrapChartPointSeries, IBootstrapChartUncertaintySeries {
		private BootstrapChartPointSettings pointSettings;
		private BootstrapChartValueErrorBarSettings valueErrorBarSettings;
		public BootstrapPolarChartScatterSeries() : base() { }
		public BootstrapPolarChartScatterSeries(IDataSourceViewSchemaAccessor owner) : base(owner) { }
		[AutoFormatEnable, DescriptionAttribute("An object defining configuration options for points in line and area series."), JsonBasicProperty, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Category("Settings"), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true)]
		public BootstrapChartPointSettings Point {
			get {
				// Created once on the first read with this series passed to the constructor; each
				// later read returns that same object.
				if(pointSettings == null) {
					pointSettings = new BootstrapChartPointSettings(this);
				}
				return pointSettings;
			}
		}
		[AutoFormatEnable, Category("Settings"), DescriptionAttribute("Configures error bars for numeric axes."), JsonBasicProperty, DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true)]
		public BootstrapChartValueErrorBarSettings ValueErrorBar {
			get {
				if(valueErrorBarSettings == null) {
					valueErrorBarSettings = new BootstrapChartValueErrorBarSettings(this);
				}
				return valueErrorBarSettings;
			}
		}
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			// With a source of any other type the cast yields null, and only the base members are
			// copied.
			BootstrapPolarChartScatterSeries other = source as BootstrapPolarChartScatterSeries;
			if(other != null) {
				// There is no Closed flag to copy here; only the two settings objects are filled
				// from the source, each into this series' own instance.
				Point.Assign(other.Point);
				ValueErrorBar.Assign(other.ValueErrorBar);
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The lambda always returns PolarChartSeriesType.Scatter, so the type entry follows
			// the class alone.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", new JsonPropertyValueGetter(() => PolarChartSeriesType.Scatter)));
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Reading Point and ValueErrorBar creates them if needed, so the merged array always
			// holds both after the base objects.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { Point, ValueErrorBar });
		}
	}
}

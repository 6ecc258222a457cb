/*
 * Describes a scatter series that adds a ValueErrorBar settings object to the point-series base.
 * Assign copies the base state first and then the error-bar settings from a scatter source. The
 * collected JSON properties gain a fixed "type" entry of Scatter. GetStateManagedObjects adds the
 * error-bar settings to the objects the base returns, so they are handled together with the
 * series.
 */
using System.Collections.Generic;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Bootstrap.Internal;
using System.Web.UI;
using DevExpress.Web.Internal;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapChartScatterSeries : BootstrapChartPointSeriesBase, IBootstrapChartUncertaintySeries {
		BootstrapChartValueErrorBarSettings valueErrorBarSettings;

		public BootstrapChartScatterSeries()
			: base() {
		}
		public BootstrapChartScatterSeries(System.Web.UI.IDataSourceViewSchemaAccessor owner)
			: base(owner) {
		}
		[Category("Settings"),
AutoFormatEnable,
DesignerSerializationVisibility(DesignerSerializationVisibility.Content),
NotifyParentProperty(true),
PersistenceMode(PersistenceMode.InnerProperty),
JsonBasicProperty,
Description("Configures error bars for numeric axes.")]
		public BootstrapChartValueErrorBarSettings ValueErrorBar {
			get {
				// The settings are created on first read and owned by this series, so
				// ValueErrorBar never returns null.
				if(valueErrorBarSettings == null) {
					valueErrorBarSettings = new BootstrapChartValueErrorBarSettings(this);
				}
				return valueErrorBarSettings;
			}
		}
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapChartScatterSeries copySource = source as BootstrapChartScatterSeries;
			// If the source is not a scatter series, the error-bar settings are left unchanged.
			if(copySource != null) {
				this.ValueErrorBar.Assign(copySource.ValueErrorBar);
			}
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);

			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", new JsonPropertyValueGetter(() => SeriesType.Scatter)));
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Reading ValueErrorBar here creates the settings if needed, so the merged array never
			// holds null for it.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { ValueErrorBar });
		}
	}
}

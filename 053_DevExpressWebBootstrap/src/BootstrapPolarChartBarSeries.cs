/*
 * Describes one bar series of a polar chart: a minimum bar length in pixels, a value error bar
 * settings object created on first use, copying from another bar series, a fixed type entry for
 * the JSON property list, and merged state tracking. Each override calls its base version before
 * adding this series' own members, so base members come first.
 */
using System.ComponentModel;
using System.Collections.Generic;
using DevExpress.Web.Internal;
using System.Web.UI;
using DevExpress.Web.Bootstrap.Internal;
namespace DevExpress.Web.Bootstrap {
	public class BootstrapPolarChartBarSeries : BootstrapPolarChartSeriesBase, IBootstrapChartUncertaintySeries {
		/// <summary>
		/// Shared by the DefaultValue attribute and the getter fallback, so the designer default
		/// and the runtime default cannot differ.
		/// </summary>
		internal const int DefaultMinBarSize = 0;
		private BootstrapChartValueErrorBarSettings valueErrorBarSettings;
		public BootstrapPolarChartBarSeries() : base() { }
		public BootstrapPolarChartBarSeries(IDataSourceViewSchemaAccessor owner) : base(owner) { }
		[Category("Settings"), DefaultValue(DefaultMinBarSize), DescriptionAttribute("Specifies the minimal length of a displayed bar in pixels."), JsonBasicProperty, AutoFormatDisable, NotifyParentProperty(true)]
		public int MinBarSize {
			// Returns DefaultMinBarSize, which is 0, when no value has been stored.
			get { return GetIntProperty("MinBarSize", DefaultMinBarSize); }
			set {
				CommonUtils.CheckNegativeValue(value, "MinBarSize");
				SetIntProperty("MinBarSize", DefaultMinBarSize, value);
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
			BootstrapPolarChartBarSeries other = source as BootstrapPolarChartBarSeries;
			if(other != null) {
				// Goes through the setter, so a copied value passes the same
				// CommonUtils.CheckNegativeValue call as any direct assignment.
				MinBarSize = other.MinBarSize;
				ValueErrorBar.Assign(other.ValueErrorBar);
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// Adds a type entry whose lambda always returns PolarChartSeriesType.Bar.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", new JsonPropertyValueGetter(() => PolarChartSeriesType.Bar)));
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Only ValueErrorBar is merged after the base objects, as this series has no point
			// settings; reading the property here creates it if it was never touched.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), new IStateManager[] { ValueErrorBar });
		}
	}
}

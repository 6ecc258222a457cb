/*
 * Describes a polar stacked-bar series. It derives straight from the polar series base and has
 * only a minimal bar size and a stack name as its own settings. It has no Type property. Instead,
 * its JSON description always adds "type" with the fixed value StackedBar. Assign copies the two
 * settings after the base part.
 */
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;
using System.Collections.Generic;
using System.ComponentModel;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapPolarChartStackedBarSeries : BootstrapPolarChartSeriesBase {
		/// <summary>
		/// These constants hide same-named base members, so the attributes and accessors here use 0
		/// and "default".
		/// </summary>
		internal new const int DefaultMinBarSize = 0;
		internal new const string DefaultStack = "default";

		public BootstrapPolarChartStackedBarSeries() : base() { }
		public BootstrapPolarChartStackedBarSeries(IDataSourceViewSchemaAccessor owner) : base(owner) { }

		#region design
		[
		NotifyParentProperty(true),
		DefaultValue(DefaultMinBarSize),
		Category("Settings"),
		AutoFormatDisable,
		Description("Specifies the minimal length of a displayed bar in pixels."),
		JsonBasicProperty
		]
		public int MinBarSize {
			get { return GetIntProperty("MinBarSize", DefaultMinBarSize); }
			set {
				// A throwing check leaves the stored length unchanged; 0 passes as non-negative.
				CommonUtils.CheckNegativeValue(value, "MinBarSize");
				SetIntProperty("MinBarSize", DefaultMinBarSize, value);
			}
		}
		#endregion
		#region design
		[
		Category("Layout"),
		DefaultValue(DefaultStack),
		NotifyParentProperty(true),
		Localizable(false),
		AutoFormatDisable,
		Description("Specifies the name of the stack where the values of the StackedBar series must be located."),
		JsonBasicProperty
		]
		public string Stack {
			get { return GetStringProperty("Stack", DefaultStack); }
			set { SetStringProperty("Stack", DefaultStack, value); }
		}
		#endregion
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			// Only a source of this same type supplies MinBarSize and Stack; other sources keep
			// just the base part.
			BootstrapPolarChartStackedBarSeries sourceSeries = source as BootstrapPolarChartStackedBarSeries;
			if(sourceSeries != null) {
				MinBarSize = sourceSeries.MinBarSize;
				Stack = sourceSeries.Stack;
			}
		}
		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The getter always returns StackedBar, so the emitted type cannot be changed on this
			// class. No default value is passed, unlike the reduction entry of the cartesian
			// series.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("type",
				new JsonPropertyValueGetter(() => PolarChartSeriesType.StackedBar)));
		}
	}
}

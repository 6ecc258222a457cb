/*
 * Describes a stacked-bar series that adds a Stack name to the bar-series base. The name is stored
 * as a string property with "default" as the fallback. Assign copies the name from a stacked-bar
 * source after the base state. The collected JSON properties gain a fixed "type" entry of
 * StackedBar.
 */
using System.Collections.Generic;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Bootstrap;
using System.ComponentModel;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapChartStackedBarSeries : BootstrapChartBarSeriesBase {
		/// <summary>
		/// This value is returned while no stack name is set. The DefaultValue attribute below uses
		/// the same constant.
		/// </summary>
		internal const string DefaultStack = "default";
		public BootstrapChartStackedBarSeries()
			:base() {
		}
		public BootstrapChartStackedBarSeries(System.Web.UI.IDataSourceViewSchemaAccessor owner)
			: base(owner) {
		}
		[Category("Layout"),
DefaultValue(DefaultStack), AutoFormatDisable,
NotifyParentProperty(true), LocalizableAttribute(false), JsonBasicProperty,
Description("Specifies which stack the series should belongs to.")]
		public string Stack {
			// The getter and the setter share the key "Stack" and the same default.
			get { return GetStringProperty("Stack", DefaultStack); }
			set { SetStringProperty("Stack", DefaultStack, value); }
		}
		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapChartStackedBarSeries copySource = source as BootstrapChartStackedBarSeries;
			// If the source is another series type, the stack name keeps its current value.
			if(copySource != null) {
				this.Stack = copySource.Stack;
			}
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);

			jsonPropertiesInfo.Add(new JsonPropertyInfo("type", new JsonPropertyValueGetter(() => SeriesType.StackedBar)));
		}
	}
}

/*
 * Base for series drawn in a coordinate system. It adds legend visibility, series visibility, a
 * legend marker CSS class and empty-point handling to the common series options. Empty-point
 * handling is kept as a nullable internal value, so an unset option can be told apart from an
 * explicit false. That nullable is what Assign copies and what is written out under
 * "ignoreEmptyPoints".
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Data.Filtering;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public abstract class BootstrapCoordinateSystemChartSeries : BootstrapChartCommonSeriesBase {
		public BootstrapCoordinateSystemChartSeries() {
		}
		public BootstrapCoordinateSystemChartSeries(IDataSourceViewSchemaAccessor owner) : base(owner) {
		}
		#region Properties
		[
		AutoFormatDisable, DefaultValue(false), Description("Specifies whether a chart ignores null data points or not."),
		Category("Layout"), NotifyParentProperty(true)
		]
		public bool IgnoreEmptyPoints {
			// Reports false while the internal value is unset; any assignment, including false,
			// makes it set.
			get {
				return IgnoreEmptyPointsInternal == null ? false : IgnoreEmptyPointsInternal.Value;
			}
			set {
				IgnoreEmptyPointsInternal = value;
			}
		}
		[
		DefaultValue(true), AutoFormatDisable, JsonBasicProperty, NotifyParentProperty(true),
		Description("Gets ore sets a value that specifies whether or not to show the series in the chart's legend."),
		Category("Layout")
		]
		public bool ShowInLegend {
			get { return GetBoolProperty("ShowInLegend", true); }
			set { SetBoolProperty("ShowInLegend", true, value); }
		}
		[
		Category("Misc"), DefaultValue(true), JsonBasicProperty, AutoFormatDisable,
		Description("Gets or sets a value specifying the visibility of the current chart series."), NotifyParentProperty(true)
		]
		public bool Visible {
			get { return GetBoolProperty("Visible", true); }
			set { SetBoolProperty("Visible", true, value); }
		}

		[
		Category("Appearance"), DefaultValue(""), AutoFormatEnable, LocalizableAttribute(false), NotifyParentProperty(true),
		Description("Gets or sets the name of a CSS class applied to a legend marker element.")
		]
		public virtual string LegendMarkerCssClass {
			get { return GetStringProperty("LegendMarkerCssClass", ""); }
			set { SetStringProperty("LegendMarkerCssClass", "", value); }
		}
		#endregion
		/// <summary>
		/// Null means the option was never assigned; it is stored through GetObjectProperty with a
		/// null default.
		/// </summary>
		internal bool? IgnoreEmptyPointsInternal {
			get { return GetObjectProperty<bool?>("IgnoreEmptyPointsInternal", null); }
			set { SetObjectProperty("IgnoreEmptyPointsInternal", null, value); }
		}

		public override void Assign(CollectionItem source) {
			base.Assign(source);
			BootstrapCoordinateSystemChartSeries src = source as BootstrapCoordinateSystemChartSeries;
			if(src != null) {
				// Copies the nullable rather than IgnoreEmptyPoints, so an unset source stays
				// unset instead of becoming an explicit false.
				this.IgnoreEmptyPointsInternal = src.IgnoreEmptyPointsInternal;
				this.ShowInLegend = src.ShowInLegend;
				this.Visible = src.Visible;
				this.LegendMarkerCssClass = src.LegendMarkerCssClass;
			}
		}

		public override void CollectCustomProperties(List<JsonPropertyInfo> jsonPropertiesInfo) {
			base.CollectCustomProperties(jsonPropertiesInfo);
			// The lambda reads the value when the property is collected, so the current nullable,
			// possibly null, is emitted.
			jsonPropertiesInfo.Add(new JsonPropertyInfo("ignoreEmptyPoints", () => { return IgnoreEmptyPointsInternal; }));
		}
	}
}

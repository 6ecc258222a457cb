/*
 * Extends the widget CSS class set with legend and export-icon entries for charts. Each property
 * reads and writes its class under a string key, and PopulateCssClassesList registers those keys.
 * PopulateDefaultCssClasses supplies the hamburger icon class as the default for IconExportButton.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Utils;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapChartCssClassesBase : BootstrapUIWidgetCssClassesEx {
		/// <summary>
		/// The same literal as the root class that BootstrapChartControl appends to the chart
		/// element.
		/// </summary>
		public const string ChartSystemCssClass = "dxbs-chart";
		public BootstrapChartCssClassesBase(ASPxWebControl control)
			: base(control) {
		}
		#region Properties
		[
		DefaultValue(""), AutoFormatEnable,
		NotifyParentProperty(true),
		Description("Gets or sets the name of a CSS class applied to a legend text element."),
		Localizable(false)
		]
		public string LegendText {
			get { return GetCssClass("LegendText"); }
			set { SetCssClass("LegendText", value); }
		}
		[
		DefaultValue(""), AutoFormatEnable,
		NotifyParentProperty(true),
		Description("Gets or sets the name of a CSS class applied to a legend marker element."),
		Localizable(false)
		]
		public string LegendMarkers {
			get { return GetCssClass("LegendMarkers"); }
			set { SetCssClass("LegendMarkers", value); }
		}
		[
		DefaultValue(""), AutoFormatEnable,
		NotifyParentProperty(true),
		Description("Gets or sets the name of a CSS class applied to the legend element."),
		Localizable(false)
		]
		public string LegendRect {
			get { return GetCssClass("LegendRect"); }
			set { SetCssClass("LegendRect", value); }
		}
		[
		DefaultValue(""), AutoFormatEnable,
		NotifyParentProperty(true),
		Description("The CSS class of an icon displayed by the Export button."),
		Localizable(false)
		]
		public string IconExportButton {
			get { return GetCssClass("IconExportButton"); }
			set { SetCssClass("IconExportButton", value); }
		}
		#endregion

		protected override void PopulateCssClassesList(List<string> list) {
			base.PopulateCssClassesList(list);
			// These keys must match the strings used by the property accessors above; the base
			// list is filled first.
			list.AddRange(new List<string> {
				"LegendText",
				"LegendRect",
				"LegendMarkers",
				"IconExportButton",
			});
		}
		protected override void PopulateDefaultCssClasses(Dictionary<string, string> cssClasses) {
			base.PopulateDefaultCssClasses(cssClasses);
			// Of the keys this class adds, only the export icon gets a default here.
			cssClasses.Add("IconExportButton", BootstrapIconCssClasses.GetCssClass(BootstrapIcon.Hamburger));
		}
	}
}

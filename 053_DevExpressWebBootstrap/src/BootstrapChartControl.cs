/*
 * Renders a chart as a div whose children are the optional export button and menu followed by a
 * container div. PrepareControlHierarchy then copies the chart's attributes and visibility to the
 * root element and assigns the system CSS classes to the root and the container.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	internal class BootstrapChartControl : ASPxInternalWebControl {
		protected BootstrapChartBase Chart { get; private set; }
		WebControl ChartContainer { get; set; }

		public BootstrapChartControl(BootstrapChartBase chart) {
			Chart = chart;
        }
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Div; }
		}
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			ChartContainer = RenderUtils.CreateDiv();
			// The export controls are added before the container, so they come before it in the
			// markup.
			if (Chart.SettingsExport.Enabled) {
				Controls.Add(new BootstrapUIWidgetExportButtonControl(Chart));
				Controls.Add(new BootstrapUIWidgetExportMenuControl(Chart));
			}
			Controls.Add(ChartContainer);
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.AssignAttributes(Chart, this);
			RenderUtils.SetVisibility(this, Chart.IsClientVisible(), true);
			RenderUtils.AppendDefaultDXClassName(this, "dxbs-chart");
			if(!Chart.Enabled)
				RenderUtils.AppendDefaultDXClassName(this, "disabled");
			RenderUtils.AppendDefaultDXClassName(ChartContainer, "dxbs-widget-container");
			RenderUtils.AppendDefaultDXClassName(this, Chart.CssClass);
			// The no-title class goes on the container only when export is enabled and the chart
			// has no title text.
			if(Chart.SettingsExport.Enabled && string.IsNullOrEmpty(Chart.TitleText)) {
				RenderUtils.AppendDefaultDXClassName(ChartContainer, "dxbs-widget-export-notitle");
			}
		}
	}
}

/*
 * Typed style and trigger for XYDiagram2DSeriesPanel, built on
 * System.Windows.Controls.TypedStyles.PanelStyle and PanelTriggerExtension rather than the
 * ChartItemsPanelBase classes, adding only the target type.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class XYDiagram2DSeriesPanelStyle : System.Windows.Controls.TypedStyles.PanelStyle {
		protected override System.Type GetTargetType() { return typeof(XYDiagram2DSeriesPanel); }
	}
	public class XYDiagram2DSeriesPanelTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension {
	}
}

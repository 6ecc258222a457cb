/*
 * Typed style and trigger types for XYDiagram2DPanel; only GetTargetType differs from the
 * ChartItemsPanelBase bases.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class XYDiagram2DPanelStyle : ChartItemsPanelBaseStyle {
		protected override System.Type GetTargetType() { return typeof(XYDiagram2DPanel); }
	}
	public class XYDiagram2DPanelTriggerExtension : ChartItemsPanelBaseTriggerExtension {
	}
}

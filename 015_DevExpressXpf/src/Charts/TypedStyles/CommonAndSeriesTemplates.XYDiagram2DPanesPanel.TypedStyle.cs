/*
 * Same pattern for XYDiagram2DPanesPanel: the style overrides only GetTargetType, and the trigger
 * extension adds nothing.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class XYDiagram2DPanesPanelStyle : ChartItemsPanelBaseStyle {
		protected override System.Type GetTargetType() { return typeof(XYDiagram2DPanesPanel); }
	}
	public class XYDiagram2DPanesPanelTriggerExtension : ChartItemsPanelBaseTriggerExtension {
	}
}

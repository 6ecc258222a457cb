/*
 * A panel style retargeted to SimpleDiagram2DPanel. It derives from PanelStyle rather than
 * SimpleDiagramPanelBaseStyle.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	public class SimpleDiagram2DPanelStyle : PanelStyle {
		protected override Type GetTargetType() { return typeof(SimpleDiagram2DPanel); }
	}
}

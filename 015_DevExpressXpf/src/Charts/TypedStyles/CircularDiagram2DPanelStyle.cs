/*
 * A panel style that only overrides the target type to CircularDiagram2DPanel.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	public class CircularDiagram2DPanelStyle : PanelStyle {
		protected override Type GetTargetType() { return typeof(CircularDiagram2DPanel); }
	}
}

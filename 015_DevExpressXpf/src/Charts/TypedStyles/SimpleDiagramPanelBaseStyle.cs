/*
 * A panel style reporting SimpleDiagramPanelBase as its target; SimpleDiagramPanelStyle builds on
 * it.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	public class SimpleDiagramPanelBaseStyle : PanelStyle {
		protected override Type GetTargetType() { return typeof(SimpleDiagramPanelBase); }
	}
}

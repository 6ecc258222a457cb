/*
 * A panel style whose only change is reporting CircularDiagram2DSeriesPanel as its target type.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	public class CircularDiagram2DSeriesPanelStyle : PanelStyle {
		protected override Type GetTargetType() { return typeof(CircularDiagram2DSeriesPanel); }
	}
}

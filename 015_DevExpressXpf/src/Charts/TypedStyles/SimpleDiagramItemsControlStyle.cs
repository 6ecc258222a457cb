/*
 * Retargets ChartItemsControlStyle to SimpleDiagramItemsControl and adds no properties.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using DevExpress.Xpf.TypedStyles;
	public class SimpleDiagramItemsControlStyle : ChartItemsControlStyle {
		protected override Type GetTargetType() { return typeof(SimpleDiagramItemsControl); }
	}
}

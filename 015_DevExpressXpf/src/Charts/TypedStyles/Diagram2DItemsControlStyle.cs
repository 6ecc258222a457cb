/*
 * Retargets ChartItemsControlStyle to Diagram2DItemsControl; it adds no members.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using DevExpress.Xpf.TypedStyles;
	public class Diagram2DItemsControlStyle : ChartItemsControlStyle {
		protected override Type GetTargetType() { return typeof(Diagram2DItemsControl); }
	}
}

/*
 * Typed style for PointsContainer; only GetTargetType changes from ChartItemsControlStyle.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	
	public class PointsContainerStyle : ChartItemsControlStyle {
		protected override Type GetTargetType() { return typeof(PointsContainer); }
	}
}

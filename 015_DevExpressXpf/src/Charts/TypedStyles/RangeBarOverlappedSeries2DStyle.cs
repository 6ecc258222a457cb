/*
 * Typed style for RangeBarOverlappedSeries2D; all of its range bar properties come from
 * RangeBarSeries2DStyle.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	
	public class RangeBarOverlappedSeries2DStyle : RangeBarSeries2DStyle {
		protected override Type GetTargetType() { return typeof(RangeBarOverlappedSeries2D); }
	}
}

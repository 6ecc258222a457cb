/*
 * Typed style for LineStackedSeries2D; only GetTargetType changes, and
 * LineFullStackedSeries2DStyle derives from it.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	
	public class LineStackedSeries2DStyle : LineSeries2DStyle {
		protected override Type GetTargetType() { return typeof(LineStackedSeries2D); }
	}
}

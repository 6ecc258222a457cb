/*
 * Typed style for LineScatterSeries2D; only GetTargetType changes from LineSeries2DStyle.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	
	public class LineScatterSeries2DStyle : LineSeries2DStyle {
		protected override Type GetTargetType() { return typeof(LineScatterSeries2D); }
	}
}

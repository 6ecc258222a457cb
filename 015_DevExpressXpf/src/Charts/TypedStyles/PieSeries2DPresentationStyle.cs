/*
 * Typed style for PieSeries2DPresentation; only GetTargetType differs from
 * SeriesPresentationBaseStyle.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	
	public class PieSeries2DPresentationStyle : SeriesPresentationBaseStyle {
		protected override Type GetTargetType() { return typeof(PieSeries2DPresentation); }
	}
}

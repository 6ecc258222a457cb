/*
 * Typed style for FunnelSeriesPresentation that only retargets GetTargetType of its base style.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	
	public class FunnelSeriesPresentationStyle : SeriesPresentationBaseStyle {
		protected override Type GetTargetType() { return typeof(FunnelSeriesPresentation); }
	}
}

/*
 * Typed style for SeriesPresentation; only GetTargetType changes from SeriesPresentationBaseStyle.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	
	public class SeriesPresentationStyle : SeriesPresentationBaseStyle {
		protected override Type GetTargetType() { return typeof(SeriesPresentation); }
	}
}

/*
 * Typed style for SeriesPresentationBase, and the base of the funnel, pie and series presentation
 * styles.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	
	public class SeriesPresentationBaseStyle : ChartElementBaseStyle {
		protected override Type GetTargetType() { return typeof(SeriesPresentationBase); }
	}
}

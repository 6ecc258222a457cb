/*
 * Exposes the obsolete percent-options setting of full-stacked 2D bar series as a style member, in
 * two forms: a typed value and a markup-extension source. Both forms use the same dependency
 * property. The class also retargets the inherited stacked-bar style to the full-stacked series
 * type.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.XtraCharts;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class BarFullStackedSeries2DStyle : BarStackedSeries2DStyle {
		/// <summary>
		/// Replaces the inherited target with BarFullStackedSeries2D; the side-by-side full-stacked
		/// style overrides this again with its own series type.
		/// </summary>
		protected override System.Type GetTargetType() {
			return typeof(BarFullStackedSeries2D);
		}
			[System.Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false), DXTypedStyleDescription(typeof(BarFullStackedSeries2D), "PercentOptions"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public PercentOptions PercentOptions {
			get {return GetValue<PercentOptions>(BarFullStackedSeries2D.PercentOptionsProperty, typeof(BarFullStackedSeries2D)); }
			set { SetValue(BarFullStackedSeries2D.PercentOptionsProperty, value); }
		}
		/// <summary>
		/// Reads and writes the same property as PercentOptions but takes a markup extension
		/// instead of a literal, and is hidden from designers and code completion in the same way.
		/// </summary>
		[System.Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false), DXTypedStyleDescription(typeof(BarFullStackedSeries2D), "PercentOptions"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public MarkupExtension PercentOptions_Source {
			get { return GetSource_(BarFullStackedSeries2D.PercentOptionsProperty); }
			set { SetSource(BarFullStackedSeries2D.PercentOptionsProperty, value); }
		}
		
	}
	
}

/*
 * Trigger counterpart of the full-stacked bar style: it gives the obsolete PercentOptions setting
 * one typed member keyed by BarFullStackedSeries2D.PercentOptionsProperty, with no
 * markup-extension form.
 */
using System;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.XtraCharts;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class BarFullStackedSeries2DTriggerExtension : BarStackedSeries2DTriggerExtension {
			/// <summary>
			/// The false flag in Obsolete means any use compiles with a warning, not an error.
			/// </summary>
			[System.Obsolete("The PercentOptions property is obsolete now. Use the SeriesLabel.TextPattern property instead.", false), DXTypedStyleDescription(typeof(BarFullStackedSeries2D), "PercentOptions"), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public PercentOptions PercentOptions {
			get {return GetValue<PercentOptions>(BarFullStackedSeries2D.PercentOptionsProperty, typeof(BarFullStackedSeries2D)); }
			set { SetValue(BarFullStackedSeries2D.PercentOptionsProperty, value); }
		}
		
	}
	
}

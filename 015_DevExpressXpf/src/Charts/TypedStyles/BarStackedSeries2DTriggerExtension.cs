/*
 * Adds the total-label setting of stacked 2D bar series to the bar trigger extension as one typed
 * member; the full-stacked and side-by-side stacked trigger extensions derive from it.
 */
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.XtraCharts;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class BarStackedSeries2DTriggerExtension : BarSeries2DTriggerExtension {
			[DXTypedStyleDescription(typeof(BarStackedSeries2D), "TotalLabel"), System.ComponentModel.Category("Elements")]
		public StackedBarTotalLabel TotalLabel {
			get {return GetValue<StackedBarTotalLabel>(BarStackedSeries2D.TotalLabelProperty, typeof(BarStackedSeries2D)); }
			set { SetValue(BarStackedSeries2D.TotalLabelProperty, value); }
		}
		
	}
	
}

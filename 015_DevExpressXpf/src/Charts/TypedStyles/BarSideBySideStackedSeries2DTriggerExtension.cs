/*
 * Trigger counterpart of BarSideBySideStackedSeries2DStyle: it adds a typed StackedGroup member,
 * read and written through BarSideBySideStackedSeries2D.StackedGroupProperty, to the stacked-bar
 * trigger extension.
 */
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.XtraCharts;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class BarSideBySideStackedSeries2DTriggerExtension : BarStackedSeries2DTriggerExtension {
			[DXTypedStyleDescription(typeof(BarSideBySideStackedSeries2D), "StackedGroup"), System.ComponentModel.Category("Behavior")]
		public object StackedGroup {
			get {return GetValue<object>(BarSideBySideStackedSeries2D.StackedGroupProperty, typeof(BarSideBySideStackedSeries2D)); }
			set { SetValue(BarSideBySideStackedSeries2D.StackedGroupProperty, value); }
		}
		
	}
	
}

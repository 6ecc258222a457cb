/*
 * Trigger-side mirror of the side-by-side full-stacked bar style. It adds a typed StackedGroup
 * member to BarFullStackedSeries2DTriggerExtension, keyed by the side-by-side full-stacked series'
 * own dependency property.
 */
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.XtraCharts;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class BarSideBySideFullStackedSeries2DTriggerExtension : BarFullStackedSeries2DTriggerExtension {
			[DXTypedStyleDescription(typeof(BarSideBySideFullStackedSeries2D), "StackedGroup"), System.ComponentModel.Category("Behavior")]
		public object StackedGroup {
			get {return GetValue<object>(BarSideBySideFullStackedSeries2D.StackedGroupProperty, typeof(BarSideBySideFullStackedSeries2D)); }
			set { SetValue(BarSideBySideFullStackedSeries2D.StackedGroupProperty, value); }
		}
		
	}
	
}

/*
 * Empty trigger extension for RangeBarSideBySideSeries2D, with every member inherited from
 * RangeBarSeries2DTriggerExtension.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class RangeBarSideBySideSeries2DTriggerExtension : RangeBarSeries2DTriggerExtension {
	}
}

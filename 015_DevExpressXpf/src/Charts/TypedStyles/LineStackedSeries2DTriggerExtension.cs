/*
 * Empty trigger extension for LineStackedSeries2D, used as the base of
 * LineFullStackedSeries2DTriggerExtension.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class LineStackedSeries2DTriggerExtension : LineSeries2DTriggerExtension {
	}
}

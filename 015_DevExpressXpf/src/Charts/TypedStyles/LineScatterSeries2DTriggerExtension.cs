/*
 * Empty trigger extension for LineScatterSeries2D; every property comes from
 * LineSeries2DTriggerExtension.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class LineScatterSeries2DTriggerExtension : LineSeries2DTriggerExtension {
	}
}

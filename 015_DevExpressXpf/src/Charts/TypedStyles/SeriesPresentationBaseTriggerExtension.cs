/*
 * Empty trigger extension for SeriesPresentationBase, and the base of the funnel, pie and series
 * presentation trigger extensions.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class SeriesPresentationBaseTriggerExtension : ChartElementBaseTriggerExtension {
	}
}

/*
 * Trigger extension for FunnelSeriesPresentation that adds no members and relies entirely on
 * SeriesPresentationBaseTriggerExtension.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class FunnelSeriesPresentationTriggerExtension : SeriesPresentationBaseTriggerExtension {
	}
}

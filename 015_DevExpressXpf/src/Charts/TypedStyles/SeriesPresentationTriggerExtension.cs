/*
 * Empty trigger extension for SeriesPresentation that inherits everything from
 * SeriesPresentationBaseTriggerExtension.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class SeriesPresentationTriggerExtension : SeriesPresentationBaseTriggerExtension {
	}
}

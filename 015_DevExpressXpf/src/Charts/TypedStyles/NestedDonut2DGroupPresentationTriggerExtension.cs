/*
 * Empty trigger extension for NestedDonut2DGroupPresentation, built directly on
 * ChartElementBaseTriggerExtension.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class NestedDonut2DGroupPresentationTriggerExtension : ChartElementBaseTriggerExtension {
	}
}

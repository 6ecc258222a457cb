/*
 * Empty trigger extension for PointsContainer that inherits all members from
 * ChartItemsControlTriggerExtension.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Markup.Primitives;
	
	public class PointsContainerTriggerExtension : ChartItemsControlTriggerExtension {
	}
}

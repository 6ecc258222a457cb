/*
 * An empty ChartItemsControlTriggerExtension subclass for SimpleDiagramItemsControl; it has
 * inherited members only.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using DevExpress.Xpf.TypedStyles;
	public class SimpleDiagramItemsControlTriggerExtension : ChartItemsControlTriggerExtension { }
}

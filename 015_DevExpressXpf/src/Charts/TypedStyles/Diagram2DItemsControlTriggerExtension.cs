/*
 * An empty ChartItemsControlTriggerExtension subclass for Diagram2DItemsControl; it has inherited
 * members only.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using DevExpress.Xpf.TypedStyles;
	public class Diagram2DItemsControlTriggerExtension : ChartItemsControlTriggerExtension { }
}

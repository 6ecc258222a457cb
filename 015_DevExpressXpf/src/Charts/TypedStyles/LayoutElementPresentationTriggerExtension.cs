/*
 * An empty subclass of ChartContentPresenterTriggerExtension; it has inherited members only.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class LayoutElementPresentationTriggerExtension : ChartContentPresenterTriggerExtension { }
}

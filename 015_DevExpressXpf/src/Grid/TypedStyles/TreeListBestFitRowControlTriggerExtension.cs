/*
 * Typed trigger for the tree list best-fit row control; it inherits everything and adds nothing.
 */
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class TreeListBestFitRowControlTriggerExtension : BestFitRowControlTriggerExtension {
	}
}

/*
 * Typed trigger for the tree list lightweight best-fit control, with no members of its own.
 */
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class TreeListLightweightBestFitControlTriggerExtension : LightweightBestFitControlTriggerExtension {
	}
}

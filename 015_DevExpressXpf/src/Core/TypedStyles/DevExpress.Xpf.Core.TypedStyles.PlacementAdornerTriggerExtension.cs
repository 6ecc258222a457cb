/*
 * Trigger extension for PlacementAdorner that adds nothing to BaseSurfacedAdornerTriggerExtension.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    public class PlacementAdornerTriggerExtension : BaseSurfacedAdornerTriggerExtension {
    }
}

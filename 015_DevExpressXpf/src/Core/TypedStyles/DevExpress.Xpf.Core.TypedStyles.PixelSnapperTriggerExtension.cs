/*
 * Trigger extension for PixelSnapper that adds nothing to PixelSnapperBaseTriggerExtension.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using DevExpress.Xpf.Core.Internal.TypedStyles;

    public class PixelSnapperTriggerExtension : PixelSnapperBaseTriggerExtension {
    }
}

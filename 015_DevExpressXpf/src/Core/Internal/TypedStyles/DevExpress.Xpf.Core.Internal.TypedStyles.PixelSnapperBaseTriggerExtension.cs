/*
 * Trigger extension for PixelSnapperBase that adds no members to DecoratorTriggerExtension.
 * PixelSnapperTriggerExtension builds on it.
 */
namespace DevExpress.Xpf.Core.Internal.TypedStyles {
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.TypedStyles;

    public class PixelSnapperBaseTriggerExtension : DecoratorTriggerExtension {
    }
}

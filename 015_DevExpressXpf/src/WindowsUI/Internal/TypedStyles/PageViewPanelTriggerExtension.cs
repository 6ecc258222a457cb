/*
 * Empty subclass of SplitPanelTriggerExtension, so every condition it offers is inherited.
 */
namespace DevExpress.Xpf.WindowsUI.Internal.TypedStyles {
    using System.Windows;

    public class PageViewPanelTriggerExtension : SplitPanelTriggerExtension {
    }
}

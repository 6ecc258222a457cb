/*
 * Adds nothing to PanelTriggerExtension, so every condition is inherited.
 */
namespace DevExpress.Xpf.WindowsUI.Internal.TypedStyles {
    public class SlideViewHeaderPanelTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension {
    }
}

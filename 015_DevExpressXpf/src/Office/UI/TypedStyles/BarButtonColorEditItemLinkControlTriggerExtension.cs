/*
 * Trigger type for BarButtonColorEditItemLinkControl that adds nothing to its split-button base.
 */
namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class BarButtonColorEditItemLinkControlTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.BarSplitButtonItemLinkControlTriggerExtension {
    }
}

/*
 * Empty trigger subclass for BarButtonColorEditItemLink; all of its members come from its
 * split-button base.
 */
namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class BarButtonColorEditItemLinkTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.BarSplitButtonItemLinkTriggerExtension {
    }
}

/*
 * Trigger class for PaperKindBarListItemLink that adds nothing to its base.
 */
namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class PaperKindBarListItemLinkTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.BarListItemLinkTriggerExtension {
    }
}

/*
 * Trigger form of PaperKindBarListItemBaseStyle; it exposes PaperKindList as an IList of PaperKind
 * through GetValue and SetValue, with no _Source form and no target type override.
 */
namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class PaperKindBarListItemBaseTriggerExtension : DevExpress.Xpf.Bars.TypedStyles.BarListItemTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaperKindBarListItemBase), "PaperKindList")]
        public System.Collections.Generic.IList<System.Drawing.Printing.PaperKind> PaperKindList { get { return GetValue<System.Collections.Generic.IList<System.Drawing.Printing.PaperKind>>(PaperKindBarListItemBase.PaperKindListProperty, typeof(PaperKindBarListItemBase)); } set { SetValue(PaperKindBarListItemBase.PaperKindListProperty, value); } }
    }
}

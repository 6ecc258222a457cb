/*
 * Extends the bar list item style with the PaperKindList setting of PaperKindBarListItemBase and
 * targets PaperKindBarListItemBase. The list is read and written through GetValue and SetValue
 * with PaperKindListProperty. Its _Source twin passes a MarkupExtension for that property through
 * GetSource_ and SetSource.
 */
using System;

namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class PaperKindBarListItemBaseStyle : DevExpress.Xpf.Bars.TypedStyles.BarListItemStyle {
        protected override Type GetTargetType() { return typeof(PaperKindBarListItemBase); }
        /// <summary>
        /// Holds an IList of System.Drawing.Printing.PaperKind values.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaperKindBarListItemBase), "PaperKindList")]
        public System.Collections.Generic.IList<System.Drawing.Printing.PaperKind> PaperKindList { get { return GetValue<System.Collections.Generic.IList<System.Drawing.Printing.PaperKind>>(PaperKindBarListItemBase.PaperKindListProperty, typeof(PaperKindBarListItemBase)); } set { SetValue(PaperKindBarListItemBase.PaperKindListProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PaperKindBarListItemBase), "PaperKindList")]
        public System.Windows.Markup.MarkupExtension PaperKindList_Source { get { return GetSource_(PaperKindBarListItemBase.PaperKindListProperty); } set { SetSource(PaperKindBarListItemBase.PaperKindListProperty, value); } }
    }
}

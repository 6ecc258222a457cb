/*
 * Retargets the bar list item link style to PaperKindBarListItemLink and adds no properties.
 */
using System;

namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class PaperKindBarListItemLinkStyle : DevExpress.Xpf.Bars.TypedStyles.BarListItemLinkStyle {
        protected override Type GetTargetType() { return typeof(PaperKindBarListItemLink); }
    }
}

/*
 * Retargets the split-button link style to BarButtonColorEditItemLink and adds no properties.
 */
using System;

namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class BarButtonColorEditItemLinkStyle : DevExpress.Xpf.Bars.TypedStyles.BarSplitButtonItemLinkStyle {
        protected override Type GetTargetType() { return typeof(BarButtonColorEditItemLink); }
    }
}

/*
 * Retargets the split-button link-control style to BarButtonColorEditItemLinkControl and adds no
 * properties of its own.
 */
using System;

namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class BarButtonColorEditItemLinkControlStyle : DevExpress.Xpf.Bars.TypedStyles.BarSplitButtonItemLinkControlStyle {
        protected override Type GetTargetType() { return typeof(BarButtonColorEditItemLinkControl); }
    }
}

/*
 * Typed ItemsControl style whose only change is to target RangeClientItemsControl through
 * GetTargetType.
 */
using System;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class RangeClientItemsControlStyle : ItemsControlStyle {
        protected override Type GetTargetType() { return typeof(RangeClientItemsControl); }
    }
}

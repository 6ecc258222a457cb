/*
 * Typed Panel style whose only addition is to report RangeClientItemsPanel as its target type.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class RangeClientItemsPanelStyle : PanelStyle {
        protected override Type GetTargetType() { return typeof(RangeClientItemsPanel); }
    }
}

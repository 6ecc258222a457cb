/*
 * Typed style whose target type is AxisLabelItem; its settable properties all come from
 * ChartNonVisualElementStyle and the classes beneath it.
 */
using System;
using System.Windows;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AxisLabelItemStyle : ChartNonVisualElementStyle {
        protected override Type GetTargetType() {
            return typeof(AxisLabelItem);
        }
    }
}

/*
 * Empty trigger extension paired with AxisLabelItemStyle; its properties come from
 * ChartNonVisualElementTriggerExtension.
 */
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AxisLabelItemTriggerExtension : ChartNonVisualElementTriggerExtension {
    }
}

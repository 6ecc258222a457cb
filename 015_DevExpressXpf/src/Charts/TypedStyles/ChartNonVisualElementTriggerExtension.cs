/*
 * Empty trigger counterpart of ChartNonVisualElementStyle and the base of the AxisLabelItem and
 * VisibilityInPane trigger extensions.
 */
using DevExpress.Xpf.Core.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class ChartNonVisualElementTriggerExtension : DXFrameworkContentElementTriggerExtension {
    }
}

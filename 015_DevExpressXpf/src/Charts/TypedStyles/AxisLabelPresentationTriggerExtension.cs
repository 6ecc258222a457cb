/*
 * Memberless trigger extension for AxisLabelPresentation, relying on
 * ChartElementBaseTriggerExtension for its properties.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AxisLabelPresentationTriggerExtension : ChartElementBaseTriggerExtension {
    }
}

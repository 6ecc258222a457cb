/*
 * Subclass of ChartItemsPanelBaseTriggerExtension declaring no members, exposing only inherited
 * properties.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    using DevExpress.Xpf.TypedStyles;

    public class LegendsPanelTriggerExtension : ChartItemsPanelBaseTriggerExtension {
    }
}

/*
 * Adds nothing, so it exposes only the inherited month view trigger properties.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
    public class MonthViewGroupByDateControlTriggerExtension : MonthViewControlBaseTriggerExtension {
    }
}

/*
 * Empty subclass: every trigger property comes from MonthViewControlBaseTriggerExtension.
 */
namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
    public class MonthViewGroupByResourceControlTriggerExtension : MonthViewControlBaseTriggerExtension {
    }
}

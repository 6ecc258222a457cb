/*
 * Declares no members; every property comes from ColumnHeaderLayoutBaseTriggerExtension.
 */
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class ColumnHeaderLayoutTriggerExtension : ColumnHeaderLayoutBaseTriggerExtension {
	}
}

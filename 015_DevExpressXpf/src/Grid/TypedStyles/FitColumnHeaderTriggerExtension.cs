/*
 * Declares no members; every property comes from GridColumnHeaderBaseTriggerExtension.
 */
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class FitColumnHeaderTriggerExtension : GridColumnHeaderBaseTriggerExtension {
	}
}

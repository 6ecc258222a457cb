/*
 * Declares no members; every property comes from ItemsControlTriggerExtension.
 */
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class FixedTotalSummaryItemsControlTriggerExtension : ItemsControlTriggerExtension {
	}
}

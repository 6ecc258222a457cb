/*
 * Declares no members; every property comes from ContentControlTriggerExtension.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class FixedTotalSummaryContainerControlTriggerExtension : ContentControlTriggerExtension {
	}
}

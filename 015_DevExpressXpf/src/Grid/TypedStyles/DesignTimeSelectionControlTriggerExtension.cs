/*
 * Declares no members; every property comes from ControlTriggerExtension.
 */
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
	public class DesignTimeSelectionControlTriggerExtension : ControlTriggerExtension {
	}
}

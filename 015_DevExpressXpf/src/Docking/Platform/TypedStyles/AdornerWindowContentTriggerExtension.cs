/*
 * Trigger counterpart for AdornerWindowContent that inherits all its members from
 * DecoratorTriggerExtension.
 */
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.Xpf.Docking.Platform.TypedStyles {
	public class AdornerWindowContentTriggerExtension : System.Windows.Controls.TypedStyles.DecoratorTriggerExtension {
	}
}

/*
 * Trigger extension for FloatingPaneAdornerElement; every member comes unchanged from
 * DecoratorTriggerExtension.
 */
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Docking.Platform;

namespace DevExpress.Xpf.Docking.Platform.TypedStyles {
	public class FloatingPaneAdornerElementTriggerExtension : System.Windows.Controls.TypedStyles.DecoratorTriggerExtension {
	}
}

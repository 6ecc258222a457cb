/*
 * Trigger extension for AdornerWindow that adds nothing to WindowTriggerExtension.
 */
using System.Windows;
using DevExpress.Xpf.Docking.Platform;

namespace DevExpress.Xpf.Docking.Platform.TypedStyles {
	public class AdornerWindowTriggerExtension : System.Windows.TypedStyles.WindowTriggerExtension {
	}
}

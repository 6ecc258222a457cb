/*
 * Trigger extension for FloatingPaneWindow that inherits everything from
 * WindowContentHolderTriggerExtension.
 */
using System.Windows;
using DevExpress.Xpf.Docking.Platform;

namespace DevExpress.Xpf.Docking.Platform.TypedStyles {
	public class FloatingPaneWindowTriggerExtension : DevExpress.Xpf.Core.TypedStyles.WindowContentHolderTriggerExtension {
	}
}

/*
 * Trigger extension for HwndHost that inherits everything from FrameworkElementTriggerExtension.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.TypedStyles;
using System.Windows.Interop;

namespace System.Windows.Interop.TypedStyles {
	public class HwndHostTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension {
	}
}

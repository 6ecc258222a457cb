/*
 * Trigger counterpart for DragWidgetWindow, adding nothing to WindowTriggerExtension.
 */
using System.Windows;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class DragWidgetWindowTriggerExtension : WindowTriggerExtension {
	}
}

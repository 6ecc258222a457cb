using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	// The typed window style, not the window-style enum that System.Windows also brings in.
	using WindowStyle = System.Windows.TypedStyles.WindowStyle;
	/// <summary>
	/// Adds nothing beyond the inherited Window properties and only retargets the style to
	/// DragWidgetWindow.
	/// </summary>
	public class DragWidgetWindowStyle : WindowStyle {
		protected override Type GetTargetType() {
			return typeof(DragWidgetWindow);
		}
	}
}

/*
 * Typed style that targets the WPF HwndHost and inherits its members from FrameworkElementStyle.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using System.Windows.Interop;
namespace System.Windows.Interop.TypedStyles {
	public class HwndHostStyle : System.Windows.TypedStyles.FrameworkElementStyle {
		protected override Type GetTargetType() { return typeof(HwndHost); }
	}
}

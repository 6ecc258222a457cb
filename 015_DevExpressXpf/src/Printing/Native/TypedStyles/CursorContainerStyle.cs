/*
 * Style for CursorContainer that keeps every UserControlStyle setter and only overrides the
 * reported target type.
 */
namespace DevExpress.Xpf.Printing.Native.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.TypedStyles;

	public class CursorContainerStyle : UserControlStyle {
		protected override Type GetTargetType() {
			return typeof(CursorContainer);
		}
	}
}

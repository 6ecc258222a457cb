/*
 * Typed style for FloatingPaneAdornerElement that reuses DecoratorStyle and changes only the
 * target type reported by GetTargetType.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Docking.Platform;

namespace DevExpress.Xpf.Docking.Platform.TypedStyles {
	public class FloatingPaneAdornerElementStyle : System.Windows.Controls.TypedStyles.DecoratorStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.Platform.FloatingPaneAdornerElement); }
	}
}

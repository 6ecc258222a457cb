/*
 * Typed style for FloatingPaneWindow that inherits from WindowContentHolderStyle and reports
 * FloatingPaneWindow as its target type.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Docking.Platform;

namespace DevExpress.Xpf.Docking.Platform.TypedStyles {
	public class FloatingPaneWindowStyle : DevExpress.Xpf.Core.TypedStyles.WindowContentHolderStyle {
		protected override Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.Platform.FloatingPaneWindow); }
	}
}

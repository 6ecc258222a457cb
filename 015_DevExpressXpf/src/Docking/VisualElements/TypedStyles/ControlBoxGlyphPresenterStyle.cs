/*
 * Typed style for ControlBoxGlyphPresenter that reuses ControlStyle and only reports a different
 * target type.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls.TypedStyles;
	public class ControlBoxGlyphPresenterStyle : ControlStyle {
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.VisualElements.ControlBoxGlyphPresenter); }
	}
}

/*
 * Makes a ControlBoxButton style available in Docking.TypedStyles, built on the VisualElements
 * style of the same name.
 */
namespace DevExpress.Xpf.Docking.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls.TypedStyles;
	using DevExpress.Xpf.Docking;
	using DevExpress.Xpf.Docking.VisualElements;
	using DevExpress.Xpf.Docking.VisualElements.TypedStyles;
	/// <summary>
	/// The base is named in full because the bare name would resolve to this class itself.
	/// </summary>
	public class ControlBoxButtonStyle : DevExpress.Xpf.Docking.VisualElements.TypedStyles.ControlBoxButtonStyle {
		protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Docking.VisualElements.ControlBoxButton); }
	}
}

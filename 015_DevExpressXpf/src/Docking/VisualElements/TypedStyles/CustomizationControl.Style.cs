/*
 * Targets the psvControlStyle base at CustomizationControl through GetTargetType and adds no
 * properties of its own.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	public class CustomizationControlStyle : psvControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(CustomizationControl);
		}
	}
}

/*
 * Aims the psvControlStyle base at LayoutTreeView through GetTargetType and adds no property
 * accessors.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	public class LayoutTreeViewStyle : psvControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(LayoutTreeView);
		}
	}
}

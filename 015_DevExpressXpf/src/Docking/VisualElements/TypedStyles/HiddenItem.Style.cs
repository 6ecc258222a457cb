/*
 * Points the plain ControlStyle base at HiddenItem via GetTargetType and adds no extra properties.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using System.Windows.Controls.TypedStyles;
	public class HiddenItemStyle : ControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(HiddenItem);
		}
	}
}

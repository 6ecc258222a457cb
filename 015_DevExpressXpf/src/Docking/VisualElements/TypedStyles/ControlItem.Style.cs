/*
 * Points the typed style base for headered content controls at ControlItem by returning that type
 * as the style's target.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	public class ControlItemStyle : psvHeaderedContentControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(ControlItem);
		}
	}
}

/*
 * Targets psvControlStyle at OptionsPanel via GetTargetType and declares no properties of its own.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	public class OptionsPanelStyle : psvControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(OptionsPanel);
		}
	}
}

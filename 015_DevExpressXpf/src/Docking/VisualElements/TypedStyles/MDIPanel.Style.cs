/*
 * Reuses ScrollablePanelStyle for MDIPanel, overriding only GetTargetType so that it returns that
 * type.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using System.Windows.Controls.TypedStyles;
	public class MDIPanelStyle : ScrollablePanelStyle {
		protected override System.Type GetTargetType() {
			return typeof(MDIPanel);
		}
	}
}

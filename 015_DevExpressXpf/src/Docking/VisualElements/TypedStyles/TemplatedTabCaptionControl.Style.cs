/*
 * Reuses every TemplatedCaptionControlStyle accessor for TemplatedTabCaptionControl, overriding
 * only GetTargetType so that it returns that type.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	public class TemplatedTabCaptionControlStyle : TemplatedCaptionControlStyle {
		protected override System.Type GetTargetType() {
			return typeof(TemplatedTabCaptionControl);
		}
	}
}

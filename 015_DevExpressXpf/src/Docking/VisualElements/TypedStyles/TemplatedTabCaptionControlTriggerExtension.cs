/*
 * Empty subclass that gives TemplatedTabCaptionControl the TemplatedCaptionControlTriggerExtension
 * members unchanged.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	public class TemplatedTabCaptionControlTriggerExtension : TemplatedCaptionControlTriggerExtension {
	}
}

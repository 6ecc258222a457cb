/*
 * Trigger extension for ControlItem that adds no members and relies on
 * psvHeaderedContentControlTriggerExtension for all of them.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows.Controls;
	public class ControlItemTriggerExtension : psvHeaderedContentControlTriggerExtension {
	}
}

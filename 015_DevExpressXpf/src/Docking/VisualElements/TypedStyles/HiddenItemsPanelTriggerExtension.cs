/*
 * Trigger extension for HiddenItemsPanel that declares nothing and takes every member from
 * psvControlTriggerExtension.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using DevExpress.Xpf.Docking.Controls.TypedStyles;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	using System.Windows.Controls;
	public class HiddenItemsPanelTriggerExtension : psvControlTriggerExtension {
	}
}

/*
 * Empty trigger extension for HiddenItem, so all its members come from ControlTriggerExtension.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System.Windows.Controls.TypedStyles;
	using System.Windows;
	using System.Windows.Controls;
	public class HiddenItemTriggerExtension : ControlTriggerExtension {
	}
}

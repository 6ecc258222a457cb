/*
 * Empty trigger extension for MDIPanel, built on ScrollablePanelTriggerExtension with nothing
 * added.
 */
namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles {
	using DevExpress.Xpf.Docking;
	using System.Windows.Controls.TypedStyles;
	using System.Windows;
	using System.Windows.Controls;
	public class MDIPanelTriggerExtension : ScrollablePanelTriggerExtension {
	}
}

/*
 * An empty PanelTriggerExtension subclass; SimpleDiagramPanelTriggerExtension derives from it.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class SimpleDiagramPanelBaseTriggerExtension : PanelTriggerExtension { }
}

/*
 * An empty PanelTriggerExtension subclass for SimpleDiagram2DPanel; it has inherited members only.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class SimpleDiagram2DPanelTriggerExtension : PanelTriggerExtension { }
}

/*
 * An empty PanelTriggerExtension subclass for circular diagram series panels; it has inherited
 * members only.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class CircularDiagram2DSeriesPanelTriggerExtension : PanelTriggerExtension { }
}

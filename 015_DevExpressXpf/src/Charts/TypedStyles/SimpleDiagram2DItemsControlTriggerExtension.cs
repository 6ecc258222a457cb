/*
 * The trigger-extension counterpart of SimpleDiagram2DItemsControlStyle. It exposes only the typed
 * Diagram member, through GetValue and SetValue, with no _Source form.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.ComponentModel;
	using DevExpress.Xpf.TypedStyles;
	public class SimpleDiagram2DItemsControlTriggerExtension : ChartItemsControlTriggerExtension {
		[Category("Common")]
		[DXTypedStyleDescription(typeof(SimpleDiagram2DItemsControl), "Diagram")]
		public SimpleDiagram2D Diagram {
			get { return this.GetValue<SimpleDiagram2D>(SimpleDiagram2DItemsControl.DiagramProperty, typeof(SimpleDiagram2DItemsControl)); }
			set { SetValue(SimpleDiagram2DItemsControl.DiagramProperty, value); }
		}
	}
}

/*
 * A typed style for SimpleDiagram2DItemsControl with one Diagram property pair: a SimpleDiagram2D
 * member and a MarkupExtension _Source member over the same dependency property.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	/// <summary>
	/// Derives directly from ChartItemsControlStyle, not from Diagram2DItemsControlStyle as the
	/// circular items control style does.
	/// </summary>
	public class SimpleDiagram2DItemsControlStyle : ChartItemsControlStyle {
		protected override Type GetTargetType() { return typeof(SimpleDiagram2DItemsControl); }
		[Category("Common")]
		[DXTypedStyleDescription(typeof(SimpleDiagram2DItemsControl), "Diagram")]
		public SimpleDiagram2D Diagram {
			get { return this.GetValue<SimpleDiagram2D>(SimpleDiagram2DItemsControl.DiagramProperty, typeof(SimpleDiagram2DItemsControl)); }
			set { SetValue(SimpleDiagram2DItemsControl.DiagramProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SimpleDiagram2DItemsControl), "Diagram")]
		[Category("Common")]
		public MarkupExtension Diagram_Source {
			get { return GetSource_(SimpleDiagram2DItemsControl.DiagramProperty); }
			set { SetSource(SimpleDiagram2DItemsControl.DiagramProperty, value); }
		}
	}
}

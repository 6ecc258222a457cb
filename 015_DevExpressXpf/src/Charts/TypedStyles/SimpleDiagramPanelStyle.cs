/*
 * A typed style for SimpleDiagramPanel, built on SimpleDiagramPanelBaseStyle. It exposes the
 * panel's SimpleDiagram dependency property twice: as a typed member using GetValue and SetValue,
 * and as a MarkupExtension _Source member using GetSource_ and SetSource.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.ComponentModel;
	using System.Windows.Markup;
	using DevExpress.Charts.Native;
	using DevExpress.Xpf.TypedStyles;
	public class SimpleDiagramPanelStyle : SimpleDiagramPanelBaseStyle {
		protected override Type GetTargetType() { return typeof(SimpleDiagramPanel); }
		[Category("Common")]
		[DXTypedStyleDescription(typeof(SimpleDiagramPanel), "SimpleDiagram")]
		public ISimpleDiagram SimpleDiagram {
			get { return this.GetValue<ISimpleDiagram>(SimpleDiagramPanel.SimpleDiagramProperty, typeof(SimpleDiagramPanel)); }
			set { SetValue(SimpleDiagramPanel.SimpleDiagramProperty, value); }
		}
		[DXTypedStyleDescription(typeof(SimpleDiagramPanel), "SimpleDiagram")]
		[Category("Common")]
		public MarkupExtension SimpleDiagram_Source {
			get { return GetSource_(SimpleDiagramPanel.SimpleDiagramProperty); }
			set { SetSource(SimpleDiagramPanel.SimpleDiagramProperty, value); }
		}
	}
}

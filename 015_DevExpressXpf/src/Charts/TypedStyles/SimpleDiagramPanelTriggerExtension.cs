/*
 * The trigger-extension counterpart of SimpleDiagramPanelStyle, built on
 * SimpleDiagramPanelBaseTriggerExtension. It exposes the panel's SimpleDiagram as an
 * ISimpleDiagram member without a _Source form.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.ComponentModel;
	using DevExpress.Charts.Native;
	using DevExpress.Xpf.TypedStyles;
	public class SimpleDiagramPanelTriggerExtension : SimpleDiagramPanelBaseTriggerExtension {
		[Category("Common")]
		[DXTypedStyleDescription(typeof(SimpleDiagramPanel), "SimpleDiagram")]
		public ISimpleDiagram SimpleDiagram {
			get { return this.GetValue<ISimpleDiagram>(SimpleDiagramPanel.SimpleDiagramProperty, typeof(SimpleDiagramPanel)); }
			set { SetValue(SimpleDiagramPanel.SimpleDiagramProperty, value); }
		}
	}
}

/*
 * Strongly typed style and trigger setters for CircularDomainPanel, built on the SimplePanel typed
 * styles. The style class reports CircularDomainPanel as its target type. It exposes the panel's
 * Diagram dependency property in two forms: as a direct CircularDiagram2D value, or as a
 * MarkupExtension source such as a Binding, stored through SetSource. The trigger extension offers
 * only the direct value, reached through the inherited GetValue and SetValue.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Charts.TypedStyles { 
	public class CircularDomainPanelStyle : SimplePanelStyle {
			protected override Type GetTargetType() {
			return typeof(CircularDomainPanel);
			}
			[Category("Common")]
			[DXTypedStyleDescription(typeof(CircularDomainPanel), "Diagram")]
			public CircularDiagram2D Diagram {
				get { return GetValue<CircularDiagram2D>(CircularDomainPanel.DiagramProperty, typeof(CircularDomainPanel)); }
				set {  SetValue(CircularDomainPanel.DiagramProperty, value); }
			}
			[Category("Common")]
			[DXTypedStyleDescription(typeof(CircularDomainPanel), "Diagram")]
			public MarkupExtension Diagram_Source {
				get { return GetSource_(CircularDomainPanel.DiagramProperty); }
				set { SetSource(CircularDomainPanel.DiagramProperty, value); }
			}
	}
	public class CircularDomainPanelTriggerExtension : SimplePanelTriggerExtension {
		[Category("Common")]
		[DXTypedStyleDescription(typeof(CircularDomainPanel), "Diagram")]
		public CircularDiagram2D Diagram {
			get { return GetValue<CircularDiagram2D>(CircularDomainPanel.DiagramProperty, typeof(CircularDomainPanel)); }
			set {  SetValue(CircularDomainPanel.DiagramProperty, value); }
		}
	}
}

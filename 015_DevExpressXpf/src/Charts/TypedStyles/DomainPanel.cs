/*
 * Typed style and trigger setters for DomainPanel, built on the SimplePanel typed styles. The
 * style targets DomainPanel and exposes its Pane dependency property either as a direct value or
 * as a MarkupExtension source such as a Binding. The trigger extension offers only the direct
 * value, and each getter passes typeof(DomainPanel) as the owner.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Charts.TypedStyles { 
	public class DomainPanelStyle : SimplePanelStyle {
			protected override Type GetTargetType() {
			return typeof(DomainPanel);
			}
			[DXTypedStyleDescription(typeof(DomainPanel), "Pane")]
			[Category("Common")]
			public Pane Pane {
				get { return GetValue<Pane>(DomainPanel.PaneProperty, typeof(DomainPanel)); }
				set {  SetValue(DomainPanel.PaneProperty, value); }
			}
			[Category("Common")]
			[DXTypedStyleDescription(typeof(DomainPanel), "Pane")]
			public MarkupExtension Pane_Source {
				get { return GetSource_(DomainPanel.PaneProperty); }
				set { SetSource(DomainPanel.PaneProperty, value); }
			}
	}
	public class DomainPanelTriggerExtension : SimplePanelTriggerExtension {
		[Category("Common")]
		[DXTypedStyleDescription(typeof(DomainPanel), "Pane")]
		public Pane Pane {
			get { return GetValue<Pane>(DomainPanel.PaneProperty, typeof(DomainPanel)); }
			set {  SetValue(DomainPanel.PaneProperty, value); }
		}
	}
}

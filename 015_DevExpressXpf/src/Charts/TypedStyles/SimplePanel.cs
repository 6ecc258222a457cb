/*
 * Base typed style and trigger for SimplePanel: the style only reports its target type, and the
 * trigger adds nothing.
 */
using System.Windows.Controls.TypedStyles;
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class SimplePanelStyle : PanelStyle {
		protected override Type GetTargetType() {
			return typeof(SimplePanel);
		}
	}
	public class SimplePanelTriggerExtension : PanelTriggerExtension {
	}
}

/*
 * Typed style that retargets the WPF Panel typed style at ChartElementPanelBase; its trigger
 * extension inherits the panel trigger unchanged.
 */
using DevExpress.Xpf.Charts;
using System;
using DevExpress.Xpf.TypedStyles;
using System.Windows;

namespace DevExpress.Xpf.Charts.TypedStyles {
	public class ChartElementPanelBaseStyle : System.Windows.Controls.TypedStyles.PanelStyle {
		protected override Type GetTargetType() { return typeof(ChartElementPanelBase); }
	}
	public class ChartElementPanelBaseTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension {
	}
}

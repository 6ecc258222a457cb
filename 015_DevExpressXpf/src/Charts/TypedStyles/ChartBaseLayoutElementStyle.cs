/*
 * PanelStyle subclass whose GetTargetType returns ChartBaseLayoutElement; it declares no
 * properties, so its members are only those inherited from PanelStyle.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class ChartBaseLayoutElementStyle : PanelStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.ChartBaseLayoutElement);
		}
	}
}

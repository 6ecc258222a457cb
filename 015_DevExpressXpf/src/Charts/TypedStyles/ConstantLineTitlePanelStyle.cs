/*
 * ChartItemsPanelBaseStyle subclass that returns ConstantLineTitlePanel from GetTargetType and
 * declares no properties of its own.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class ConstantLineTitlePanelStyle : ChartItemsPanelBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.ConstantLineTitlePanel);
		}
	}
}

/*
 * AxisElementsRenderControlBaseStyle subclass returning GridLinesRenderControlBase from
 * GetTargetType; it adds no properties and is the base of the major and minor grid-line styles.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class GridLinesRenderControlBaseStyle : AxisElementsRenderControlBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.GridLinesRenderControlBase);
		}
	}
}

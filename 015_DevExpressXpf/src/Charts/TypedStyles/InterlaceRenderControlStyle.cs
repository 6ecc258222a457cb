/*
 * AxisElementsRenderControlBaseStyle subclass whose GetTargetType returns InterlaceRenderControl,
 * a sibling of the grid-line styles; it declares no properties.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class InterlaceRenderControlStyle : AxisElementsRenderControlBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.InterlaceRenderControl);
		}
	}
}

/*
 * Derives from GridLinesRenderControlBaseStyle and only narrows GetTargetType to
 * MinorGridLinesRenderControl; it adds no properties.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class MinorGridLinesRenderControlStyle : GridLinesRenderControlBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.MinorGridLinesRenderControl);
		}
	}
}

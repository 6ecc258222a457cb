/*
 * ChartElementBaseStyle subclass whose GetTargetType returns StripPresentation; it adds no
 * properties and keeps only the inherited ones.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class StripPresentationStyle : ChartElementBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.StripPresentation);
		}
	}
}

/*
 * Narrows the AxisElementTitlePresentationStyle target to AxisTitlePresentation through
 * GetTargetType and adds no properties, so it keeps only those it inherits.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class AxisTitlePresentationStyle : AxisElementTitlePresentationStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.AxisTitlePresentation);
		}
	}
}

/*
 * ChartItemsControlStyle subclass whose GetTargetType returns StripsItemsControl; it adds no
 * properties beyond the inherited ones.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class StripsItemsControlStyle : ChartItemsControlStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.Charts.StripsItemsControl);
		}
	}
}

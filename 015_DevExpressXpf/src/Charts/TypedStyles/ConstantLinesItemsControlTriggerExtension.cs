/*
 * Empty ChartItemsControlTriggerExtension subclass for ConstantLinesItemsControl; it declares no
 * members.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class ConstantLinesItemsControlTriggerExtension : ChartItemsControlTriggerExtension {
	}
}

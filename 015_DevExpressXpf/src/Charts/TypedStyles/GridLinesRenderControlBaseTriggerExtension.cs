/*
 * Empty trigger-extension subclass for GridLinesRenderControlBase; the major and minor grid-line
 * trigger extensions derive from it.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class GridLinesRenderControlBaseTriggerExtension : AxisElementsRenderControlBaseTriggerExtension {
	}
}

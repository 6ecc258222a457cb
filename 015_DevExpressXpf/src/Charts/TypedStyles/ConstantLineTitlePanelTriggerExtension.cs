/*
 * Empty ChartItemsPanelBaseTriggerExtension subclass for ConstantLineTitlePanel, adding no members
 * to those it inherits.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	using System.Windows.TypedStyles;
	using System.Xaml;
	using DevExpress.Xpf.TypedStyles;
	using System.Windows;
	public class ConstantLineTitlePanelTriggerExtension : ChartItemsPanelBaseTriggerExtension {
	}
}

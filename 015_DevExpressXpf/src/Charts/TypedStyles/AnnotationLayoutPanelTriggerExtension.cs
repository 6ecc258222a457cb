/*
 * Empty trigger extension for the annotation layout panel that inherits
 * ChartItemsPanelBaseTriggerExtension unchanged.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class AnnotationLayoutPanelTriggerExtension : ChartItemsPanelBaseTriggerExtension
	{
	}
}

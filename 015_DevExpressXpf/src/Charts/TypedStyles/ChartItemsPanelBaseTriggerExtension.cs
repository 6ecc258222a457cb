/*
 * Empty PanelTriggerExtension subclass. AnnotationLayoutPanelTriggerExtension derives from it
 * without adding members.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class ChartItemsPanelBaseTriggerExtension : PanelTriggerExtension
	{
	}
}

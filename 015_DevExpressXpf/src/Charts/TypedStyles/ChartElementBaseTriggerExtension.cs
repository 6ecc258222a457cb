/*
 * Empty ControlTriggerExtension subclass that the chart element trigger extensions derive from.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class ChartElementBaseTriggerExtension : ControlTriggerExtension
	{
	}
}

/*
 * Empty trigger extension for ChartElement that inherits ChartElementBaseTriggerExtension
 * unchanged.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class ChartElementTriggerExtension : ChartElementBaseTriggerExtension
	{
	}
}

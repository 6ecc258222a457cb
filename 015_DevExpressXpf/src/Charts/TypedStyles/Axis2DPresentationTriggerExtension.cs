/*
 * Empty trigger extension for Axis2DPresentation that inherits ChartElementBaseTriggerExtension
 * unchanged.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class Axis2DPresentationTriggerExtension : ChartElementBaseTriggerExtension
	{
	}
}

/*
 * Narrows the ChartElementBaseStyle target to ChartElement and adds no setters;
 * ChartNotificationElementStyle derives from it.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class ChartElementStyle : ChartElementBaseStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(ChartElement);
		}
	}
}

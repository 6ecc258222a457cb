/*
 * Targets ChartNotificationElement and adds no setters. It sits between ChartElementStyle and
 * AnnotationStyle in the hierarchy.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class ChartNotificationElementStyle : ChartElementStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(ChartNotificationElement);
		}
	}
}

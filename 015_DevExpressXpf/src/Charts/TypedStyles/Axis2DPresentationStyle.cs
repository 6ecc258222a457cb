/*
 * Typed style whose target type is Axis2DPresentation. It adds no setters beyond those inherited
 * from ChartElementBaseStyle.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class Axis2DPresentationStyle : ChartElementBaseStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(Axis2DPresentation);
		}
	}
}

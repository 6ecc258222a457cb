/*
 * Base typed style for chart elements. It subclasses ControlStyle and sets ChartElementBase as the
 * target; ChartElementStyle, AxisRenderControlStyle and Axis2DPresentationStyle derive from it.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class ChartElementBaseStyle : ControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(ChartElementBase);
		}
	}
}

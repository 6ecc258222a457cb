/*
 * Typed style for ChartItemsPanelBase built on PanelStyle; AnnotationLayoutPanelStyle narrows its
 * target further.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class ChartItemsPanelBaseStyle : PanelStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(ChartItemsPanelBase);
		}
	}
}

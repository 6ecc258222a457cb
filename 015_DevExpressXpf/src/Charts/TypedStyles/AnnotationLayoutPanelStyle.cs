/*
 * Typed style whose target is AnnotationLayoutPanel. It inherits the panel setters of
 * ChartItemsPanelBaseStyle and changes only the target type.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.TypedStyles;


namespace DevExpress.Xpf.Charts.TypedStyles
{
	public class AnnotationLayoutPanelStyle : ChartItemsPanelBaseStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(AnnotationLayoutPanel);
		}
	}
}

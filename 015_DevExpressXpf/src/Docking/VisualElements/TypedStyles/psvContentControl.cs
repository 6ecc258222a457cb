/*
 * Typed style and trigger for psvContentControl, reusing the ContentControl typed bases unchanged
 * apart from the target type the style reports.
 */
using DevExpress.Xpf.Docking.VisualElements;
using System;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Docking.VisualElements.TypedStyles
{
	public class psvContentControlStyle : ContentControlStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(psvContentControl);
		}
	}
	public class psvContentControlTriggerExtension : ContentControlTriggerExtension
	{
	}
}

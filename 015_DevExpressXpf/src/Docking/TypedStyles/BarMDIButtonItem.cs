/*
 * Typed style and trigger for BarMDIButtonItem; every property comes from the BarButtonItem bases,
 * and only the target type changes.
 */
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.Bars.TypedStyles;
using System;

namespace DevExpress.Xpf.Docking.TypedStyles
{
	public class BarMDIButtonItemStyle : BarButtonItemStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(BarMDIButtonItem);
		}
	}
	public class BarMDIButtonItemTriggerExtension : BarButtonItemTriggerExtension
	{
	}
}

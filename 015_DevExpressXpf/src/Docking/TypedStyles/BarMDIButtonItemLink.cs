/*
 * Typed style and trigger for BarMDIButtonItemLink; every property is inherited from the
 * BarButtonItemLink bases, and only the reported target type is overridden.
 */
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.Bars.TypedStyles;
using System;

namespace DevExpress.Xpf.Docking.TypedStyles
{
	public class BarMDIButtonItemLinkStyle : BarButtonItemLinkStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(BarMDIButtonItemLink);
		}
	}
	public class BarMDIButtonItemLinkTriggerExtension : BarButtonItemLinkTriggerExtension
	{
	}
}

/*
 * Typed style and trigger for MDIMenuBar, inheriting all Bar properties and overriding only the
 * target type.
 */
using DevExpress.Xpf.Bars;
using DevExpress.Xpf.Bars.TypedStyles;
using System;

namespace DevExpress.Xpf.Docking.TypedStyles
{
	public class MDIMenuBarStyle : BarStyle
	{
		protected override Type GetTargetType()
		{
			return typeof(MDIMenuBar);
		}
	}
	public class MDIMenuBarTriggerExtension : BarTriggerExtension
	{
	}
}

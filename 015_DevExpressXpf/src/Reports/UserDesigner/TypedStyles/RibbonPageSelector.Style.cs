/*
 * Gives RibbonPageSelector's Ribbon dependency property typed access in two classes. A
 * ControlStyle subclass reports RibbonPageSelector through GetTargetType, and a
 * ControlTriggerExtension subclass sits alongside it. The style offers Ribbon both as a
 * RibbonControl value and, via Ribbon_Source, as a MarkupExtension. The trigger extension offers
 * only the value form.
 */
using System;using DevExpress.Xpf.TypedStyles;
using System.Windows;using DevExpress.Xpf.Reports.UserDesigner.General;using DevExpress.Xpf.Core;using System.Windows.Controls;using System.Windows.Data;using System.Windows.Media.Imaging;using DevExpress.Xpf.Editors;using DevExpress.Xpf.Reports.UserDesigner.Editors;using DevExpress.Xml;using System.Collections.ObjectModel;using DevExpress.Xpf.Reports.UserDesigner.Commands;using System.Reflection;using System.Threading.Tasks;using System.Windows.Automation.Peers;using DevExpress.Xpf.Contexts;using System.Collections;using DevExpress.Xpf.Grid;using System.Collections.Generic;using System.Windows.Media;using System.Windows.Input;using System.Drawing.Design;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Reports.UserDesigner.TypedStyles {
	public class RibbonPageSelectorStyle : ControlStyle{
		/// <summary>
		/// The base ControlStyle receives this type as the style's target. It must name the same
		/// control whose RibbonProperty the wrappers below use.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(RibbonPageSelector);
		}
		[DXTypedStyleDescription(typeof(RibbonPageSelector), "Ribbon")]
		public DevExpress.Xpf.Ribbon.RibbonControl Ribbon  {
			get { return GetValue<DevExpress.Xpf.Ribbon.RibbonControl>(RibbonPageSelector.RibbonProperty, typeof(RibbonPageSelector)); }
			set { SetValue(RibbonPageSelector.RibbonProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RibbonPageSelector), "Ribbon")]
		public System.Windows.Markup.MarkupExtension Ribbon_Source {
			get { return GetSource_(RibbonPageSelector.RibbonProperty);}
			set { SetSource(RibbonPageSelector.RibbonProperty, value); }
		}
	}
	public class RibbonPageSelectorTriggerExtension : ControlTriggerExtension{
		[DXTypedStyleDescription(typeof(RibbonPageSelector), "Ribbon")]
		public DevExpress.Xpf.Ribbon.RibbonControl Ribbon  {
			// This mirrors the style's value wrapper with the same identifier and owner type, but
			// it has no _Source twin.
			get { return GetValue<DevExpress.Xpf.Ribbon.RibbonControl>(RibbonPageSelector.RibbonProperty, typeof(RibbonPageSelector)); }
			set { SetValue(RibbonPageSelector.RibbonProperty, value); }
		}
	}
}

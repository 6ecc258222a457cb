/*
 * Trigger counterpart of TabControlDragWidgetHelperStyle, exposing only the bool UseWPFMethod
 * value with no _Source form and deriving straight from TypedTriggerBaseExtension.
 */
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class TabControlDragWidgetHelperTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(TabControlDragWidgetHelper), "UseWPFMethod")]
		public bool UseWPFMethod { get { return GetValue<bool>(TabControlDragWidgetHelper.UseWPFMethodProperty, typeof(TabControlDragWidgetHelper)); } set { SetValue(TabControlDragWidgetHelper.UseWPFMethodProperty, value); } }
	}
}

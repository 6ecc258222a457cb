/*
 * Exposes MenuFocusManager's ChildWindowRetainsFocusOnParentBarItemClick flag as a typed style
 * setting on TypedStyleBase, with no GetTargetType override. The bool member forwards to GetValue
 * and SetValue, and the _Source member forwards to GetSource_ and SetSource. Both are keyed by the
 * same dependency property, so a literal value and a markup extension describe one value.
 */
using System.Windows;
using System.ComponentModel.Design.Serialization;
using DevExpress.Xpf.Core.TypedStyles.Serialization;

namespace DevExpress.Xpf.Bars.TypedStyles {
	public class MenuFocusManagerStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.MenuFocusManager), "ChildWindowRetainsFocusOnParentBarItemClick")]
		public bool ChildWindowRetainsFocusOnParentBarItemClick { get { return GetValue<bool>(DevExpress.Xpf.Bars.MenuFocusManager.ChildWindowRetainsFocusOnParentBarItemClickProperty, typeof(DevExpress.Xpf.Bars.MenuFocusManager)); } set { SetValue(DevExpress.Xpf.Bars.MenuFocusManager.ChildWindowRetainsFocusOnParentBarItemClickProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.MenuFocusManager), "ChildWindowRetainsFocusOnParentBarItemClick")]
		public System.Windows.Markup.MarkupExtension ChildWindowRetainsFocusOnParentBarItemClick_Source { get { return GetSource_(DevExpress.Xpf.Bars.MenuFocusManager.ChildWindowRetainsFocusOnParentBarItemClickProperty); } set { SetSource(DevExpress.Xpf.Bars.MenuFocusManager.ChildWindowRetainsFocusOnParentBarItemClickProperty, value); } }
	}
}

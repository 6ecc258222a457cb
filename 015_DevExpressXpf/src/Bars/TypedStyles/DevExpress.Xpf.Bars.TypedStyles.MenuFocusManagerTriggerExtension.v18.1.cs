/*
 * Trigger counterpart for MenuFocusManager's ChildWindowRetainsFocusOnParentBarItemClick flag,
 * built on TypedTriggerBaseExtension. The bool member forwards to GetValue and SetValue, keyed by
 * that dependency property with MenuFocusManager as the owner type; no _Source member is declared.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;

namespace DevExpress.Xpf.Bars.TypedStyles {
	public class MenuFocusManagerTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Bars.MenuFocusManager), "ChildWindowRetainsFocusOnParentBarItemClick")]
		public bool ChildWindowRetainsFocusOnParentBarItemClick { get { return GetValue<bool>(DevExpress.Xpf.Bars.MenuFocusManager.ChildWindowRetainsFocusOnParentBarItemClickProperty, typeof(DevExpress.Xpf.Bars.MenuFocusManager)); } set { SetValue(DevExpress.Xpf.Bars.MenuFocusManager.ChildWindowRetainsFocusOnParentBarItemClickProperty, value); } }
	}
}

/*
 * Gives ControlHelper's IsFocused and ShowFocusedState properties typed style and trigger members.
 * The style pairs each bool with a _Source member that takes a MarkupExtension through GetSource_
 * and SetSource. Both members of a pair are keyed by the same dependency property, so a style can
 * supply either a constant or a markup-provided value. The style derives from TypedStyleBase and
 * does not override GetTargetType in this class.
 */
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Editors.Helpers.TypedStyles {
	public class ControlHelperStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(ControlHelper), "IsFocused")]
		public bool IsFocused { get { return GetValue<bool>(ControlHelper.IsFocusedProperty, typeof(ControlHelper)); } set { SetValue(ControlHelper.IsFocusedProperty, value); } }
		[DXTypedStyleDescription(typeof(ControlHelper), "IsFocused")]
		public MarkupExtension IsFocused_Source { get { return GetSource_(ControlHelper.IsFocusedProperty); } set { SetSource(ControlHelper.IsFocusedProperty, value); } }
		[DXTypedStyleDescription(typeof(ControlHelper), "ShowFocusedState")]
		public bool ShowFocusedState { get { return GetValue<bool>(ControlHelper.ShowFocusedStateProperty, typeof(ControlHelper)); } set { SetValue(ControlHelper.ShowFocusedStateProperty, value); } }
		[DXTypedStyleDescription(typeof(ControlHelper), "ShowFocusedState")]
		public MarkupExtension ShowFocusedState_Source { get { return GetSource_(ControlHelper.ShowFocusedStateProperty); } set { SetSource(ControlHelper.ShowFocusedStateProperty, value); } }
	}
	/// <summary>
	/// Trigger counterpart: the same two properties as plain bool values, with no _Source variants.
	/// </summary>
	public class ControlHelperTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(ControlHelper), "IsFocused")]
		public bool IsFocused { get { return GetValue<bool>(ControlHelper.IsFocusedProperty, typeof(ControlHelper)); } set { SetValue(ControlHelper.IsFocusedProperty, value); } }
		[DXTypedStyleDescription(typeof(ControlHelper), "ShowFocusedState")]
		public bool ShowFocusedState { get { return GetValue<bool>(ControlHelper.ShowFocusedStateProperty, typeof(ControlHelper)); } set { SetValue(ControlHelper.ShowFocusedStateProperty, value); } }
	}
}

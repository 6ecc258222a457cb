/*
 * Exposes TabControlDragWidgetHelper's UseWPFMethod flag to typed styles, as a bool value and as a
 * markup-extension _Source form on the same dependency property.
 */
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	/// <summary>
	/// Derives from TypedStyleBase directly and declares no GetTargetType, unlike the presenter
	/// styles here.
	/// </summary>
	public class TabControlDragWidgetHelperStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(TabControlDragWidgetHelper), "UseWPFMethod")]
		public bool UseWPFMethod { get { return GetValue<bool>(TabControlDragWidgetHelper.UseWPFMethodProperty, typeof(TabControlDragWidgetHelper)); } set { SetValue(TabControlDragWidgetHelper.UseWPFMethodProperty, value); } }
		[DXTypedStyleDescription(typeof(TabControlDragWidgetHelper), "UseWPFMethod")]
		public System.Windows.Markup.MarkupExtension UseWPFMethod_Source { get { return GetSource_(TabControlDragWidgetHelper.UseWPFMethodProperty); } set { SetSource(TabControlDragWidgetHelper.UseWPFMethodProperty, value); } }
	}
}

/*
 * Gives EditorMarginHelper's Margin property, typed here as a string, a typed style member and a
 * matching trigger member. The style side also accepts a markup extension as the value source.
 */
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Utils.Design;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.Helpers.TypedStyles{
	public class EditorMarginHelperStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(EditorMarginHelper), "Margin")]
		public string Margin { get { return GetValue<string>(EditorMarginHelper.MarginProperty, typeof(EditorMarginHelper)); } set { SetValue(EditorMarginHelper.MarginProperty, value); } }
		[DXTypedStyleDescription(typeof(EditorMarginHelper), "Margin")]
		public MarkupExtension Margin_Source { get { return GetSource_(EditorMarginHelper.MarginProperty); } set { SetSource(EditorMarginHelper.MarginProperty, value); } }
	}
	/// <summary>
	/// The trigger condition is a plain string, and no _Source variant is offered here.
	/// </summary>
	public class EditorMarginHelperTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(EditorMarginHelper), "Margin")]
		public string Margin { get { return GetValue<string>(EditorMarginHelper.MarginProperty, typeof(EditorMarginHelper)); } set { SetValue(EditorMarginHelper.MarginProperty, value); } }
	}
}

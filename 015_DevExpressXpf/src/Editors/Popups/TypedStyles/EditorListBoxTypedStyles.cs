/*
 * Typed style and trigger classes for EditorListBox and its PopupListBox subtype.
 * EditorListBoxStyle targets EditorListBox and surfaces AllowItemHighlighting and ScrollUnit2 both
 * as values and as _Source markup extensions, all read and written through the dependency
 * properties declared on EditorListBox. Its trigger offers just the value forms. PopupListBoxStyle
 * inherits those members and only swaps the target type to PopupListBox, and
 * PopupListBoxTriggerExtension adds nothing to the EditorListBox trigger.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Editors.Popups.TypedStyles {
	public class EditorListBoxStyle : ListBoxStyle {
		protected override Type GetTargetType() {
			return typeof(EditorListBox);
		}
		[DXTypedStyleDescription(typeof(EditorListBox), "AllowItemHighlighting")]
		public bool AllowItemHighlighting { get { return GetValue<bool>(EditorListBox.AllowItemHighlightingProperty, typeof(EditorListBox)); } set { SetValue(EditorListBox.AllowItemHighlightingProperty, value); } }
		[DXTypedStyleDescription(typeof(EditorListBox), "AllowItemHighlighting")]
		public MarkupExtension AllowItemHighlighting_Source { get { return GetSource_(EditorListBox.AllowItemHighlightingProperty); } set { SetSource(EditorListBox.AllowItemHighlightingProperty, value); } }
		/// <summary>
		/// Typed with the WPF ScrollUnit enum, so it takes Item or Pixel.
		/// </summary>
		[DXTypedStyleDescription(typeof(EditorListBox), "ScrollUnit2")]
		public ScrollUnit ScrollUnit2 { get { return GetValue<ScrollUnit>(EditorListBox.ScrollUnit2Property, typeof(EditorListBox)); } set { SetValue(EditorListBox.ScrollUnit2Property, value); } }
		[DXTypedStyleDescription(typeof(EditorListBox), "ScrollUnit2")]
		public MarkupExtension ScrollUnit2_Source { get { return GetSource_(EditorListBox.ScrollUnit2Property); } set { SetSource(EditorListBox.ScrollUnit2Property, value); } }
	}
	public class EditorListBoxTriggerExtension : ListBoxTriggerExtension {
		[DXTypedStyleDescription(typeof(EditorListBox), "AllowItemHighlighting")]
		public bool AllowItemHighlighting { get { return GetValue<bool>(EditorListBox.AllowItemHighlightingProperty, typeof(EditorListBox)); } set { SetValue(EditorListBox.AllowItemHighlightingProperty, value); } }
		[DXTypedStyleDescription(typeof(EditorListBox), "ScrollUnit2")]
		public ScrollUnit ScrollUnit2 { get { return GetValue<ScrollUnit>(EditorListBox.ScrollUnit2Property, typeof(EditorListBox)); } set { SetValue(EditorListBox.ScrollUnit2Property, value); } }
	}
	/// <summary>
	/// Inheriting from EditorListBoxStyle keeps the EditorListBox properties available, while the
	/// override below changes only the target type.
	/// </summary>
	public class PopupListBoxStyle : EditorListBoxStyle {
		protected override Type GetTargetType() {
			return typeof(PopupListBox);
		}
	}
	public class PopupListBoxTriggerExtension : EditorListBoxTriggerExtension {
	}
}

/*
 * Typed style and trigger for SelectionViewModel, with the style built on the framework element
 * style. Both classes surface IsSelected as bool and SelectAll as bool?, reading through GetValue
 * with the SelectionViewModel owner type and writing through SetValue. The style also provides
 * _Source variants that take a MarkupExtension for the same dependency properties.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Editors.Popups.TypedStyles {
	public class SelectionViewModelStyle : FrameworkElementStyle {
		protected override Type GetTargetType() {
			return typeof(SelectionViewModel);
		}
		[DXTypedStyleDescription(typeof(SelectionViewModel), "IsSelected")]
		public bool IsSelected { get { return GetValue<bool>(SelectionViewModel.IsSelectedProperty, typeof(SelectionViewModel)); } set { SetValue(SelectionViewModel.IsSelectedProperty, value); } }
		[DXTypedStyleDescription(typeof(SelectionViewModel), "IsSelected")]
		public MarkupExtension IsSelected_Source { get { return GetSource_(SelectionViewModel.IsSelectedProperty); } set { SetSource(SelectionViewModel.IsSelectedProperty, value); } }
		/// <summary>
		/// Declared as bool? rather than bool, so null is a valid value alongside true and false,
		/// unlike IsSelected.
		/// </summary>
		[DXTypedStyleDescription(typeof(SelectionViewModel), "SelectAll")]
		public bool? SelectAll { get { return GetValue<bool?>(SelectionViewModel.SelectAllProperty, typeof(SelectionViewModel)); } set { SetValue(SelectionViewModel.SelectAllProperty, value); } }
		[DXTypedStyleDescription(typeof(SelectionViewModel), "SelectAll")]
		public MarkupExtension SelectAll_Source { get { return GetSource_(SelectionViewModel.SelectAllProperty); } set { SetSource(SelectionViewModel.SelectAllProperty, value); } }
	}
	public class SelectionViewModelTriggerExtension : FrameworkElementTriggerExtension { 
		[DXTypedStyleDescription(typeof(SelectionViewModel), "IsSelected")]
		public bool IsSelected { get { return GetValue<bool>(SelectionViewModel.IsSelectedProperty, typeof(SelectionViewModel)); } set { SetValue(SelectionViewModel.IsSelectedProperty, value); } }
		/// <summary>
		/// Keeps the bool? type of the style member, so null can also be set as the trigger value.
		/// </summary>
		[DXTypedStyleDescription(typeof(SelectionViewModel), "SelectAll")]
		public bool? SelectAll { get { return GetValue<bool?>(SelectionViewModel.SelectAllProperty, typeof(SelectionViewModel)); } set { SetValue(SelectionViewModel.SelectAllProperty, value); } }
	}
}

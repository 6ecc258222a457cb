/*
 * Typed style for PageSelector, built on the document viewer items-control style, that adds
 * IsSearchControlVisible and SearchParameter. Each is exposed twice. A typed accessor goes through
 * GetValue and SetValue with the PageSelector property key and owner type. A _Source accessor
 * hands a markup extension for that same key to SetSource and reads it back through GetSource_.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Controls;
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.DocumentViewer;
	using DevExpress.Xpf.TypedStyles;

	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class PageSelectorStyle : DXC.DocumentViewerItemsControlStyle {
		[DXTypedStyleDescription(typeof(PageSelector), "IsSearchControlVisible")]
		public bool IsSearchControlVisible {
			get { return this.GetValue<bool>(PageSelector.IsSearchControlVisibleProperty, typeof(PageSelector)); }
			set { SetValue(PageSelector.IsSearchControlVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PageSelector), "IsSearchControlVisible")]
		public System.Windows.Markup.MarkupExtension IsSearchControlVisible_Source {
			get { return GetSource_(PageSelector.IsSearchControlVisibleProperty); }
			set { SetSource(PageSelector.IsSearchControlVisibleProperty, value); }
		}
		/// <summary>
		/// The getter spells out the full TextSearchParameter type name, the same type the
		/// DocumentViewer using directive already brings into scope.
		/// </summary>
		[DXTypedStyleDescription(typeof(PageSelector), "SearchParameter")]
		public TextSearchParameter SearchParameter {
			get { return this.GetValue<DevExpress.Xpf.DocumentViewer.TextSearchParameter>(PageSelector.SearchParameterProperty, typeof(PageSelector)); }
			set { SetValue(PageSelector.SearchParameterProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PageSelector), "SearchParameter")]
		public System.Windows.Markup.MarkupExtension SearchParameter_Source {
			get { return GetSource_(PageSelector.SearchParameterProperty); }
			set { SetSource(PageSelector.SearchParameterProperty, value); }
		}

		/// <summary>
		/// Reports PageSelector as the control type this style targets.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(PageSelector);
		}
	}
}

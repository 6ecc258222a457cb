/*
 * Trigger counterpart to PageSelectorStyle that exposes IsSearchControlVisible and SearchParameter
 * on top of the items-control trigger extension. Both read and write through the PageSelector
 * dependency property keys, with PageSelector as owner type. Unlike the style, there is no _Source
 * form, so only literal values can be set.
 */
namespace DevExpress.Xpf.Printing.PreviewControl.Native.TypedStyles {
	using System.Windows.Controls.TypedStyles.Native;
	using DevExpress.Xpf.DocumentViewer;
	using DevExpress.Xpf.TypedStyles;

	using DXC = DevExpress.Xpf.DocumentViewer.TypedStyles;

	public class PageSelectorTriggerExtension : DXC.DocumentViewerItemsControlTriggerExtension {
		[DXTypedStyleDescription(typeof(PageSelector), "IsSearchControlVisible")]
		public bool IsSearchControlVisible {
			get { return this.GetValue<bool>(PageSelector.IsSearchControlVisibleProperty, typeof(PageSelector)); }
			set { SetValue(PageSelector.IsSearchControlVisibleProperty, value); }
		}
		[DXTypedStyleDescription(typeof(PageSelector), "SearchParameter")]
		public TextSearchParameter SearchParameter {
			get { return this.GetValue<DevExpress.Xpf.DocumentViewer.TextSearchParameter>(PageSelector.SearchParameterProperty, typeof(PageSelector)); }
			set { SetValue(PageSelector.SearchParameterProperty, value); }
		}
	}
}

/*
 * Exposes the content host presenter's cache mode and its fast and regular content presenters to
 * typed triggers, using the same dependency property keys as ContentHostPresenterStyle. Only value
 * forms exist here; the style's _Source twins have no trigger counterpart. It derives from the
 * base presenter trigger extension and is itself extended by the footer trigger extension.
 */
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class ContentHostPresenterTriggerExtension : ContentHostPresenterBaseTriggerExtension {
		[DXTypedStyleDescription(typeof(ContentHostPresenter), "ContentCacheMode")]
		public TabContentCacheMode ContentCacheMode { get { return GetValue<TabContentCacheMode>(ContentHostPresenter.ContentCacheModeProperty, typeof(ContentHostPresenter)); } set { SetValue(ContentHostPresenter.ContentCacheModeProperty, value); } }
		[DXTypedStyleDescription(typeof(ContentHostPresenter), "FastContentPresenter")]
		public object FastContentPresenter { get { return GetValue<object>(ContentHostPresenter.FastContentPresenterProperty, typeof(ContentHostPresenter)); } set { SetValue(ContentHostPresenter.FastContentPresenterProperty, value); } }
		[DXTypedStyleDescription(typeof(ContentHostPresenter), "RegularContentPresenter")]
		public object RegularContentPresenter { get { return GetValue<object>(ContentHostPresenter.RegularContentPresenterProperty, typeof(ContentHostPresenter)); } set { SetValue(ContentHostPresenter.RegularContentPresenterProperty, value); } }
	}
}

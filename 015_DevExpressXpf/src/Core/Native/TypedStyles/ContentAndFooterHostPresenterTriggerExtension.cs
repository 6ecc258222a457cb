/*
 * Exposes the footer cache mode and the fast and regular footer presenters of a
 * ContentAndFooterHostPresenter to typed triggers. Each property is keyed by the same dependency
 * property as in ContentAndFooterHostPresenterStyle, but only as a plain value, with no _Source
 * form. The content properties come from the content host presenter trigger extension it derives
 * from.
 */
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class ContentAndFooterHostPresenterTriggerExtension : ContentHostPresenterTriggerExtension {
		[DXTypedStyleDescription(typeof(ContentAndFooterHostPresenter), "FastFooterPresenter")]
		public object FastFooterPresenter { get { return GetValue<object>(ContentAndFooterHostPresenter.FastFooterPresenterProperty, typeof(ContentAndFooterHostPresenter)); } set { SetValue(ContentAndFooterHostPresenter.FastFooterPresenterProperty, value); } }
		[DXTypedStyleDescription(typeof(ContentAndFooterHostPresenter), "FooterCacheMode")]
		public TabContentCacheMode FooterCacheMode { get { return GetValue<TabContentCacheMode>(ContentAndFooterHostPresenter.FooterCacheModeProperty, typeof(ContentAndFooterHostPresenter)); } set { SetValue(ContentAndFooterHostPresenter.FooterCacheModeProperty, value); } }
		[DXTypedStyleDescription(typeof(ContentAndFooterHostPresenter), "RegularFooterPresenter")]
		public object RegularFooterPresenter { get { return GetValue<object>(ContentAndFooterHostPresenter.RegularFooterPresenterProperty, typeof(ContentAndFooterHostPresenter)); } set { SetValue(ContentAndFooterHostPresenter.RegularFooterPresenterProperty, value); } }
	}
}

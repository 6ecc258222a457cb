/*
 * Adds typed access to a ContentHostPresenter's content cache mode and its fast and regular
 * content presenters inside a style. It derives from the base presenter style and is in turn the
 * base of the footer variant, whose GetTargetType overrides the one here. Each of the three
 * properties comes as a typed value, read with GetValue and written with SetValue, plus a _Source
 * twin that passes a MarkupExtension to GetSource_ and SetSource under the same dependency
 * property key.
 */
using System;
using System.Windows;
using System.Windows.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class ContentHostPresenterStyle : ContentHostPresenterBaseStyle {
		/// <summary>
		/// ContentAndFooterHostPresenterStyle overrides this again, so this target holds only for
		/// instances of exactly this class.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(ContentHostPresenter);
		}
		[DXTypedStyleDescription(typeof(ContentHostPresenter), "ContentCacheMode")]
		public TabContentCacheMode ContentCacheMode { get { return GetValue<TabContentCacheMode>(ContentHostPresenter.ContentCacheModeProperty, typeof(ContentHostPresenter)); } set { SetValue(ContentHostPresenter.ContentCacheModeProperty, value); } }
		/// <summary>
		/// Takes a markup extension where the value form takes a TabContentCacheMode; both write
		/// the same ContentCacheModeProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(ContentHostPresenter), "ContentCacheMode")]
		public System.Windows.Markup.MarkupExtension ContentCacheMode_Source { get { return GetSource_(ContentHostPresenter.ContentCacheModeProperty); } set { SetSource(ContentHostPresenter.ContentCacheModeProperty, value); } }
		[DXTypedStyleDescription(typeof(ContentHostPresenter), "FastContentPresenter")]
		public object FastContentPresenter { get { return GetValue<object>(ContentHostPresenter.FastContentPresenterProperty, typeof(ContentHostPresenter)); } set { SetValue(ContentHostPresenter.FastContentPresenterProperty, value); } }
		[DXTypedStyleDescription(typeof(ContentHostPresenter), "FastContentPresenter")]
		public System.Windows.Markup.MarkupExtension FastContentPresenter_Source { get { return GetSource_(ContentHostPresenter.FastContentPresenterProperty); } set { SetSource(ContentHostPresenter.FastContentPresenterProperty, value); } }
		[DXTypedStyleDescription(typeof(ContentHostPresenter), "RegularContentPresenter")]
		public object RegularContentPresenter { get { return GetValue<object>(ContentHostPresenter.RegularContentPresenterProperty, typeof(ContentHostPresenter)); } set { SetValue(ContentHostPresenter.RegularContentPresenterProperty, value); } }
		[DXTypedStyleDescription(typeof(ContentHostPresenter), "RegularContentPresenter")]
		public System.Windows.Markup.MarkupExtension RegularContentPresenter_Source { get { return GetSource_(ContentHostPresenter.RegularContentPresenterProperty); } set { SetSource(ContentHostPresenter.RegularContentPresenterProperty, value); } }
	}
}

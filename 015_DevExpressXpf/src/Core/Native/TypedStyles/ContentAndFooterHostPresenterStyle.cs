/*
 * Lets a style for a ContentAndFooterHostPresenter set its footer-related dependency properties
 * through typed CLR properties instead of raw setters. It extends the content host presenter
 * style, so the content properties come from the base class and only the footer ones are added
 * here. Each footer property appears twice: a typed value form that goes through GetValue and
 * SetValue, and a _Source form that hands a MarkupExtension to GetSource_ and SetSource for the
 * same dependency property.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class ContentAndFooterHostPresenterStyle : ContentHostPresenterStyle {
		/// <summary>
		/// Narrows the base style's target to the footer-capable presenter, so the inherited
		/// content properties and the footer ones here apply to one element type.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(ContentAndFooterHostPresenter);
		}
		/// <summary>
		/// The getter passes the owner type along with the property key; the setter passes only the
		/// key.
		/// </summary>
		[DXTypedStyleDescription(typeof(ContentAndFooterHostPresenter), "FastFooterPresenter")]
		public object FastFooterPresenter { get { return GetValue<object>(ContentAndFooterHostPresenter.FastFooterPresenterProperty, typeof(ContentAndFooterHostPresenter)); } set { SetValue(ContentAndFooterHostPresenter.FastFooterPresenterProperty, value); } }
		[DXTypedStyleDescription(typeof(ContentAndFooterHostPresenter), "FastFooterPresenter")]
		public System.Windows.Markup.MarkupExtension FastFooterPresenter_Source { get { return GetSource_(ContentAndFooterHostPresenter.FastFooterPresenterProperty); } set { SetSource(ContentAndFooterHostPresenter.FastFooterPresenterProperty, value); } }
		/// <summary>
		/// Typed as TabContentCacheMode, so only a member of that enum can be assigned through this
		/// form.
		/// </summary>
		[DXTypedStyleDescription(typeof(ContentAndFooterHostPresenter), "FooterCacheMode")]
		public TabContentCacheMode FooterCacheMode { get { return GetValue<TabContentCacheMode>(ContentAndFooterHostPresenter.FooterCacheModeProperty, typeof(ContentAndFooterHostPresenter)); } set { SetValue(ContentAndFooterHostPresenter.FooterCacheModeProperty, value); } }
		[DXTypedStyleDescription(typeof(ContentAndFooterHostPresenter), "FooterCacheMode")]
		public System.Windows.Markup.MarkupExtension FooterCacheMode_Source { get { return GetSource_(ContentAndFooterHostPresenter.FooterCacheModeProperty); } set { SetSource(ContentAndFooterHostPresenter.FooterCacheModeProperty, value); } }
		[DXTypedStyleDescription(typeof(ContentAndFooterHostPresenter), "RegularFooterPresenter")]
		public object RegularFooterPresenter { get { return GetValue<object>(ContentAndFooterHostPresenter.RegularFooterPresenterProperty, typeof(ContentAndFooterHostPresenter)); } set { SetValue(ContentAndFooterHostPresenter.RegularFooterPresenterProperty, value); } }
		[DXTypedStyleDescription(typeof(ContentAndFooterHostPresenter), "RegularFooterPresenter")]
		public System.Windows.Markup.MarkupExtension RegularFooterPresenter_Source { get { return GetSource_(ContentAndFooterHostPresenter.RegularFooterPresenterProperty); } set { SetSource(ContentAndFooterHostPresenter.RegularFooterPresenterProperty, value); } }
	}
}

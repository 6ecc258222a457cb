/*
 * Typed style and trigger extension exposing NavigationPaneExpandInfoProvider's
 * IsCompleteCollapsed property. Unlike the other styles here, the style derives directly from
 * TypedStyleBase and does not override GetTargetType. The trigger derives from
 * TypedTriggerBaseExtension. Both read and write IsCompleteCollapsedProperty with
 * NavigationPaneExpandInfoProvider as the owner type.
 */
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.NavBar.TypedStyles {
	#region NavigationPaneExpandInfoProvider
	public class NavigationPaneExpandInfoProviderStyle : TypedStyleBase {
		[DXTypedStyleDescription(typeof(NavigationPaneExpandInfoProvider), "IsCompleteCollapsed")]
		public bool IsCompleteCollapsed {
			get { return GetValue<bool>(NavigationPaneExpandInfoProvider.IsCompleteCollapsedProperty, typeof(NavigationPaneExpandInfoProvider)); }
			set { SetValue(NavigationPaneExpandInfoProvider.IsCompleteCollapsedProperty, value); }
		}
		[DXTypedStyleDescription(typeof(NavigationPaneExpandInfoProvider), "IsCompleteCollapsed")]
		public MarkupExtension IsCompleteCollapsed_Source { get { return GetSource_(NavigationPaneExpandInfoProvider.IsCompleteCollapsedProperty); } set { SetSource(NavigationPaneExpandInfoProvider.IsCompleteCollapsedProperty, value); } }
	}
	public class NavigationPaneExpandInfoProviderTriggerExtension : TypedTriggerBaseExtension {
		[DXTypedStyleDescription(typeof(NavigationPaneExpandInfoProvider), "IsCompleteCollapsed")]
		public bool IsCompleteCollapsed {
			get { return GetValue<bool>(NavigationPaneExpandInfoProvider.IsCompleteCollapsedProperty, typeof(NavigationPaneExpandInfoProvider)); }
			set { SetValue(NavigationPaneExpandInfoProvider.IsCompleteCollapsedProperty, value); }
		}
	}
	#endregion
}

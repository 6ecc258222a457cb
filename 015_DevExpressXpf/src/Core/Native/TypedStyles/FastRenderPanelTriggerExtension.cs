/*
 * Adds FastRenderPanel's content cache mode to the Panel trigger extension, keyed by the same
 * dependency property as FastRenderPanelStyle but with no _Source form.
 */
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class FastRenderPanelTriggerExtension : PanelTriggerExtension {
		[DXTypedStyleDescription(typeof(FastRenderPanel), "ContentCacheMode")]
		public TabContentCacheMode ContentCacheMode { get { return GetValue<TabContentCacheMode>(FastRenderPanel.ContentCacheModeProperty, typeof(FastRenderPanel)); } set { SetValue(FastRenderPanel.ContentCacheModeProperty, value); } }
	}
}

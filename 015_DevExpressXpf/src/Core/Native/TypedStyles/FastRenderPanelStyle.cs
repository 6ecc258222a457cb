/*
 * Extends the Panel typed style for FastRenderPanel with one extra property, the content cache
 * mode, offered both as a TabContentCacheMode value and as a markup-extension _Source form.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
namespace DevExpress.Xpf.Core.Native.TypedStyles {
	public class FastRenderPanelStyle : PanelStyle {
		protected override Type GetTargetType() {
			return typeof(FastRenderPanel);
		}
		[DXTypedStyleDescription(typeof(FastRenderPanel), "ContentCacheMode")]
		public TabContentCacheMode ContentCacheMode { get { return GetValue<TabContentCacheMode>(FastRenderPanel.ContentCacheModeProperty, typeof(FastRenderPanel)); } set { SetValue(FastRenderPanel.ContentCacheModeProperty, value); } }
		/// <summary>
		/// Writes the same ContentCacheModeProperty as the value form above, taking a
		/// MarkupExtension through SetSource instead.
		/// </summary>
		[DXTypedStyleDescription(typeof(FastRenderPanel), "ContentCacheMode")]
		public System.Windows.Markup.MarkupExtension ContentCacheMode_Source { get { return GetSource_(FastRenderPanel.ContentCacheModeProperty); } set { SetSource(FastRenderPanel.ContentCacheModeProperty, value); } }
	}
}

/*
 * Typed style and trigger extension for MiniMapViewportPanel. Both add one property, Viewport, on
 * top of the inherited panel types, and the style also exposes a markup-extension form of it.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using DevExpress.Xpf.Core;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using System;
    using DevExpress.Xpf.TypedStyles;
    public class MiniMapViewportPanelStyle : System.Windows.Controls.TypedStyles.PanelStyle {
        protected override System.Type GetTargetType() { return typeof(MiniMapViewportPanel); }
        /// <summary>
        /// Viewport is a System.Windows.Rect, which is a struct. Reading it returns a copy, so
        /// changing that copy's fields does not alter the value held for the panel.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapViewportPanel), "Viewport")]
        public System.Windows.Rect Viewport {
            get { return GetValue<System.Windows.Rect>(MiniMapViewportPanel.ViewportProperty, typeof(MiniMapViewportPanel)); }
            set { SetValue(MiniMapViewportPanel.ViewportProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapViewportPanel), "Viewport")]
        public MarkupExtension Viewport_Source {
            get { return GetSource_(MiniMapViewportPanel.ViewportProperty); }
            set { SetSource(MiniMapViewportPanel.ViewportProperty, value); }
        }
    }
    /// <summary>
    /// Trigger form of Viewport, keyed by the same ViewportProperty and owner type as the style.
    /// </summary>
    public class MiniMapViewportPanelTriggerExtension : System.Windows.Controls.TypedStyles.PanelTriggerExtension {
        [DXTypedStyleDescriptionAttribute(typeof(MiniMapViewportPanel), "Viewport")]
        public System.Windows.Rect Viewport {
            get { return GetValue<System.Windows.Rect>(MiniMapViewportPanel.ViewportProperty, typeof(MiniMapViewportPanel)); }
            set { SetValue(MiniMapViewportPanel.ViewportProperty, value); }
        }
    }
}

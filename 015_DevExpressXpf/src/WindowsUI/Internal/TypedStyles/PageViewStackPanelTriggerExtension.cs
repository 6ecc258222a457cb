/*
 * Lets triggers test PageViewStackPanel's LayoutType and IsScrollable, on top of the
 * StackLayoutPanelTriggerExtension conditions. Each property is a typed pass-through to the
 * inherited GetValue and SetValue, keyed by the panel's dependency property identifier. No _Source
 * members are declared here, and IsScrollable has no counterpart in PageViewStackPanelStyle.
 */
namespace DevExpress.Xpf.WindowsUI.Internal.TypedStyles {
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using DevExpress.Xpf.Controls.Primitives.TypedStyles;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.WindowsUI;

    public class PageViewStackPanelTriggerExtension : StackLayoutPanelTriggerExtension {
        [DXTypedStyleDescription(typeof(PageViewStackPanel), "LayoutType")]
        public PageHeadersLayoutType LayoutType {
            get { return this.GetValue<PageHeadersLayoutType>(PageViewStackPanel.LayoutTypeProperty, typeof(PageViewStackPanel)); }
            set { SetValue(PageViewStackPanel.LayoutTypeProperty, value); }
        }
        [DXTypedStyleDescription(typeof(PageViewStackPanel), "IsScrollable")]
        public bool IsScrollable {
            get { return this.GetValue<bool>(PageViewStackPanel.IsScrollableProperty, typeof(PageViewStackPanel)); }
            set { SetValue(PageViewStackPanel.IsScrollableProperty, value); }
        }
    }
}

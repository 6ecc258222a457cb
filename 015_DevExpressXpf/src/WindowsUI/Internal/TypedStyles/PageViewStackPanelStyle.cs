/*
 * Extends StackLayoutPanelStyle with the LayoutType setting of PageViewStackPanel, and targets
 * that panel through GetTargetType.
 */
namespace DevExpress.Xpf.WindowsUI.Internal.TypedStyles {
    using System;
    using System.Windows.Markup;
    using DevExpress.Xpf.Controls.Primitives.TypedStyles;
    using DevExpress.Xpf.TypedStyles;
    using DevExpress.Xpf.WindowsUI;
    using DevExpress.Xpf.WindowsUI.Base.Internal.TypedStyles;

    public class PageViewStackPanelStyle : StackLayoutPanelStyle {
        protected override Type GetTargetType() {
            return typeof(PageViewStackPanel);
        }
        /// <summary>
        /// LayoutType holds a literal PageHeadersLayoutType, read back through the inherited
        /// GetValue with PageViewStackPanel as owner type.
        /// </summary>
        [DXTypedStyleDescription(typeof(PageViewStackPanel), "LayoutType")]
        public PageHeadersLayoutType LayoutType {
            get { return this.GetValue<PageHeadersLayoutType>(PageViewStackPanel.LayoutTypeProperty, typeof(PageViewStackPanel)); }
            set { SetValue(PageViewStackPanel.LayoutTypeProperty, value); }
        }
        /// <summary>
        /// LayoutType_Source carries a markup extension instead of a literal, using GetSource_ and
        /// SetSource under the same LayoutTypeProperty key. Its attribute also names "LayoutType",
        /// which ties the two members to one setting.
        /// </summary>
        [DXTypedStyleDescription(typeof(PageViewStackPanel), "LayoutType")]
        public MarkupExtension LayoutType_Source {
            get { return GetSource_(PageViewStackPanel.LayoutTypeProperty); }
            set { SetSource(PageViewStackPanel.LayoutTypeProperty, value); }
        }
    }
}

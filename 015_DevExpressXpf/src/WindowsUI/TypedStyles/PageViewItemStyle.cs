/*
 * Aims veHeaderedContentSelectorItemStyle at PageViewItem through GetTargetType, and adds no
 * properties.
 */
namespace DevExpress.Xpf.WindowsUI.TypedStyles {
    using System;
    using DevExpress.Xpf.WindowsUI.Base.TypedStyles;

    public class PageViewItemStyle : veHeaderedContentSelectorItemStyle {
        protected override Type GetTargetType() {
            return typeof(PageViewItem);
        }
    }
}

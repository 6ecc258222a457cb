/*
 * Points SplitPanelStyle at PageViewPanel by overriding GetTargetType, and adds no properties.
 */
namespace DevExpress.Xpf.WindowsUI.Internal.TypedStyles {
    using System;

    public class PageViewPanelStyle : SplitPanelStyle {
        protected override Type GetTargetType() {
            return typeof(PageViewPanel);
        }
    }
}

/*
 * Ties PanelStyle from System.Windows.Controls.TypedStyles to SlideViewHeaderPanel through
 * GetTargetType, adding no properties of its own.
 */
namespace DevExpress.Xpf.WindowsUI.Internal.TypedStyles {
    using System;
    using DevExpress.Xpf.WindowsUI.Internal;
    using DevExpress.Xpf.WindowsUI.Base.Internal.TypedStyles;

    public class SlideViewHeaderPanelStyle : System.Windows.Controls.TypedStyles.PanelStyle {
        protected override Type GetTargetType() {
            return typeof(SlideViewHeaderPanel);
        }
    }
}

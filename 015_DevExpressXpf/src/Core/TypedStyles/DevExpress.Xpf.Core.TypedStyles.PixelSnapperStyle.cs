/*
 * Style for PixelSnapper layered on PixelSnapperBaseStyle. Its override replaces the base class's
 * PixelSnapperBase answer, so GetTargetType on this class reports PixelSnapper.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System;
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using System.Windows.TypedStyles;
    using DevExpress.Xpf.Core.Internal.TypedStyles;

    public class PixelSnapperStyle : PixelSnapperBaseStyle {
        protected override System.Type GetTargetType() {
            return typeof(PixelSnapper);
        }
    }
}

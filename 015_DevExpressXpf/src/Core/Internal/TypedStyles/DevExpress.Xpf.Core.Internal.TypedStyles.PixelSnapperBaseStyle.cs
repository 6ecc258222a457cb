/*
 * Base typed style for PixelSnapperBase. Its GetTargetType override reports that type instead of
 * the DecoratorStyle answer, and PixelSnapperStyle derives from it.
 */
namespace DevExpress.Xpf.Core.Internal.TypedStyles {
    using System;
    using System.Windows.Controls;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.TypedStyles;

    public class PixelSnapperBaseStyle : DecoratorStyle {
        protected override System.Type GetTargetType() {
            return typeof(PixelSnapperBase);
        }
    }
}

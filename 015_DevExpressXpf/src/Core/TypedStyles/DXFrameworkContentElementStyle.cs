/*
 * Typed style that narrows the framework-content-element style to DXFrameworkContentElement and
 * serves as the base of the chart non-visual element style.
 */
using System;
using System.Windows;

namespace DevExpress.Xpf.Core.TypedStyles {
    public class DXFrameworkContentElementStyle : System.Windows.TypedStyles.FrameworkContentElementStyle {
        protected override Type GetTargetType() {
            return typeof(DXFrameworkContentElement);
        }
    }
}

/*
 * Typed style that narrows the DX framework-content-element style to ChartNonVisualElement;
 * AxisLabelItemStyle and VisibilityInPaneStyle build on it.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Core.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class ChartNonVisualElementStyle : DXFrameworkContentElementStyle {
        protected override Type GetTargetType() {
            return typeof(ChartNonVisualElement);
        }
    }
}

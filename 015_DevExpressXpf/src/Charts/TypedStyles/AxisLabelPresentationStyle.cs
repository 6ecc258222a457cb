/*
 * Typed style reporting AxisLabelPresentation as its target type, with all setters inherited from
 * ChartElementBaseStyle.
 */
using System;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AxisLabelPresentationStyle : ChartElementBaseStyle {
        protected override Type GetTargetType() {
            return typeof(AxisLabelPresentation);
        }
    }
}

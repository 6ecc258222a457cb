/*
 * Targets AdditionalSplineStackedAreaSeriesGeometryContainer, and derives from the general
 * geometry container style, unlike the non-stacked spline area style.
 */
using System;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AdditionalSplineStackedAreaSeriesGeometryContainerStyle : AdditionalSeriesGeometryContainerStyle {
        protected override Type GetTargetType() {
            return typeof(AdditionalSplineStackedAreaSeriesGeometryContainer);
        }
    }
}

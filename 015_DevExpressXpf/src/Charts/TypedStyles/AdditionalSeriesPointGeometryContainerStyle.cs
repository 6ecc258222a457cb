/*
 * Targets AdditionalSeriesPointGeometryContainer; the line, spline, step, area, range area and
 * spline area styles derive from it.
 */
using System;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AdditionalSeriesPointGeometryContainerStyle : AdditionalSeriesGeometryContainerStyle {
        protected override Type GetTargetType() {
            return typeof(AdditionalSeriesPointGeometryContainer);
        }
    }
}

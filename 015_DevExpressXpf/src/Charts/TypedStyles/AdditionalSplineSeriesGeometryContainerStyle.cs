/*
 * Narrows the target type to AdditionalSplineSeriesGeometryContainer and takes all other behaviour
 * from the point-geometry container style.
 */
using System;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AdditionalSplineSeriesGeometryContainerStyle : AdditionalSeriesPointGeometryContainerStyle {
        protected override Type GetTargetType() {
            return typeof(AdditionalSplineSeriesGeometryContainer);
        }
    }
}

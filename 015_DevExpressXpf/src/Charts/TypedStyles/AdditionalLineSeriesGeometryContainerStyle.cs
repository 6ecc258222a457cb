/*
 * Narrows the target type to AdditionalLineSeriesGeometryContainer and takes all other behaviour
 * from the point-geometry container style.
 */
using System;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AdditionalLineSeriesGeometryContainerStyle : AdditionalSeriesPointGeometryContainerStyle {
        protected override Type GetTargetType() {
            return typeof(AdditionalLineSeriesGeometryContainer);
        }
    }
}

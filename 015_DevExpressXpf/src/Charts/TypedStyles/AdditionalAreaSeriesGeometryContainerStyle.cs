/*
 * Narrows the target type to AdditionalAreaSeriesGeometryContainer and takes all other behaviour
 * from the point-geometry container style.
 */
using System;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AdditionalAreaSeriesGeometryContainerStyle : AdditionalSeriesPointGeometryContainerStyle {
        protected override Type GetTargetType() {
            return typeof(AdditionalAreaSeriesGeometryContainer);
        }
    }
}

/*
 * Narrows the target type to AdditionalStepAreaSeriesGeometryContainer and takes all other
 * behaviour from the point-geometry container style.
 */
using System;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AdditionalStepAreaSeriesGeometryContainerStyle : AdditionalSeriesPointGeometryContainerStyle {
        protected override Type GetTargetType() {
            return typeof(AdditionalStepAreaSeriesGeometryContainer);
        }
    }
}

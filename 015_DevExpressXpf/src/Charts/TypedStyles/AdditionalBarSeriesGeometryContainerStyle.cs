/*
 * Targets AdditionalBarSeriesGeometryContainer, and derives from the general geometry container
 * style rather than the point one.
 */
using System;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AdditionalBarSeriesGeometryContainerStyle : AdditionalSeriesGeometryContainerStyle {
        protected override Type GetTargetType() {
            return typeof(AdditionalBarSeriesGeometryContainer);
        }
    }
}

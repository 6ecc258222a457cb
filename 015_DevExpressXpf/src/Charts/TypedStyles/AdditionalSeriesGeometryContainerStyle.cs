/*
 * Replaces PanelStyle's target type with AdditionalSeriesGeometryContainer, and every derived
 * style in this set overrides it again.
 */
using System;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AdditionalSeriesGeometryContainerStyle : PanelStyle {
        protected override Type GetTargetType() {
            return typeof(AdditionalSeriesGeometryContainer);
        }
    }
}

/*
 * Declares no members and inherits all of its behaviour from the point-geometry container trigger
 * extension.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AdditionalRangeAreaSeriesGeometryContainerTriggerExtension : AdditionalSeriesPointGeometryContainerTriggerExtension {
    }
}

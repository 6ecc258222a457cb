/*
 * Sits between the general and the point-specific trigger extensions and declares no members of
 * its own.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AdditionalSeriesPointGeometryContainerTriggerExtension : AdditionalSeriesGeometryContainerTriggerExtension {
    }
}

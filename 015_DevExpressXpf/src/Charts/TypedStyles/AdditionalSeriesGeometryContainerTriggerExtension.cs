/*
 * Is the root of the geometry container trigger extensions and adds nothing to
 * PanelTriggerExtension.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class AdditionalSeriesGeometryContainerTriggerExtension : PanelTriggerExtension {
    }
}

/*
 * Adds nothing to PanelTriggerExtension; every member is inherited.
 */
using System.Windows;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class RangeClientItemsPanelTriggerExtension : PanelTriggerExtension {
    }
}

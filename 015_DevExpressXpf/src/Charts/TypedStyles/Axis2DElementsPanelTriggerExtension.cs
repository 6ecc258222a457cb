/*
 * Trigger extension for Axis2DElementsPanel that declares nothing and takes all its members from
 * PanelTriggerExtension.
 */
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class Axis2DElementsPanelTriggerExtension : PanelTriggerExtension {
    }
}

/*
 * Trigger extension for master-detail connectors that adds no members and reuses every
 * DiagramConnectorTriggerExtension property as is.
 */
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.DataAccess.Native.Editors.TypedStyles {
    public class MasterDetailDiagramConnectorTriggerExtension : DevExpress.Xpf.Diagram.TypedStyles.DiagramConnectorTriggerExtension {
    }
}

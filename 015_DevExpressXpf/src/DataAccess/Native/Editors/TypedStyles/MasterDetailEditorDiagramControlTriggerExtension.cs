/*
 * Empty subclass of DiagramControlTriggerExtension, so every member it has comes from the base
 * class.
 */
using DevExpress.Xpf.Diagram.TypedStyles;

namespace DevExpress.Xpf.DataAccess.Native.Editors.TypedStyles {
    public class MasterDetailEditorDiagramControlTriggerExtension : DiagramControlTriggerExtension {
    }
}

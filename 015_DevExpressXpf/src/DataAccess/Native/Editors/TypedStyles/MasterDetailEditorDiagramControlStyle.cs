/*
 * Diagram control style whose GetTargetType override returns MasterDetailEditorDiagramControl as
 * the type it targets.
 */
using System;
using DevExpress.Xpf.Diagram;
using DevExpress.Xpf.Diagram.TypedStyles;
namespace DevExpress.Xpf.DataAccess.Native.Editors.TypedStyles {
    public class MasterDetailEditorDiagramControlStyle : DiagramControlStyle {
        protected override Type GetTargetType() { return typeof(MasterDetailEditorDiagramControl); }
    }
}

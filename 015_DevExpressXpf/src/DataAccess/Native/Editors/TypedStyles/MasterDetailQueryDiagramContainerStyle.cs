/*
 * Typed style that keeps every DiagramContainerStyle property but reports
 * MasterDetailQueryDiagramContainer as its target type.
 */
using DevExpress.Xpf.Diagram.TypedStyles;
using System;
namespace DevExpress.Xpf.DataAccess.Native.Editors.TypedStyles {
    public class MasterDetailQueryDiagramContainerStyle : DiagramContainerStyle {
        protected override Type GetTargetType() { return typeof(MasterDetailQueryDiagramContainer); }
    }
}

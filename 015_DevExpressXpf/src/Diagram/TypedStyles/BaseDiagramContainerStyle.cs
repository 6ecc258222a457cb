/*
 * Typed style layer over DiagramItemStyle whose only change is reporting BaseDiagramContainer as
 * its target type.
 */
using System;
namespace DevExpress.Xpf.Diagram.TypedStyles {
    public class BaseDiagramContainerStyle : DevExpress.Xpf.Diagram.TypedStyles.DiagramItemStyle {
        protected override Type GetTargetType() { return typeof(BaseDiagramContainer); }
    }
}

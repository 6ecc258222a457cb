/*
 * Points the container base style at XRControlDiagramContainer. It adds no properties of its own.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;

    public class XRControlDiagramContainerStyle : XRControlDiagramContainerBaseStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(XRControlDiagramContainer);
        }
    }
}

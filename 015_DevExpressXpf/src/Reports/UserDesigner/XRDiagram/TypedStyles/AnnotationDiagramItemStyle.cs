/*
 * Retargets the style chain from SimpleXRChartElementDiagramItemStyle onto AnnotationDiagramItem.
 * It inherits every property and adds none.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class AnnotationDiagramItemStyle : SimpleXRChartElementDiagramItemStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(AnnotationDiagramItem);
        }
    }
}

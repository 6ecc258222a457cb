/*
 * Narrows XRChartElementDiagramItemStyle to SimpleXRChartElementDiagramItem. The annotation style
 * in turn retargets this class.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class SimpleXRChartElementDiagramItemStyle : XRChartElementDiagramItemStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(SimpleXRChartElementDiagramItem);
        }
    }
}

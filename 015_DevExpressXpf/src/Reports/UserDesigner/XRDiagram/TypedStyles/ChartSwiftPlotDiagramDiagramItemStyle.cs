/*
 * Retargets the XY 2D diagram style onto ChartSwiftPlotDiagramDiagramItem. It inherits everything
 * through ChartXYDiagram2DDiagramItemStyle.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ChartSwiftPlotDiagramDiagramItemStyle : ChartXYDiagram2DDiagramItemStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(ChartSwiftPlotDiagramDiagramItem);
        }
    }
}

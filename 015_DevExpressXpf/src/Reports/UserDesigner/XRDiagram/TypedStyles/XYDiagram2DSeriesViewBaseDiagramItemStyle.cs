/*
 * Points the chart element container style at XYDiagram2DSeriesViewBaseDiagramItem. It adds no
 * properties of its own.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class XYDiagram2DSeriesViewBaseDiagramItemStyle : XRChartElementDiagramContainerStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(XYDiagram2DSeriesViewBaseDiagramItem);
        }
    }
}

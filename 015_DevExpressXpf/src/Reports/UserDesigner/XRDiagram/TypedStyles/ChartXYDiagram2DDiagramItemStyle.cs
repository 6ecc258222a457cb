/*
 * Points the chart element container style at ChartXYDiagram2DDiagramItem. The swift plot style
 * builds on it.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ChartXYDiagram2DDiagramItemStyle : XRChartElementDiagramContainerStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(ChartXYDiagram2DDiagramItem);
        }
    }
}

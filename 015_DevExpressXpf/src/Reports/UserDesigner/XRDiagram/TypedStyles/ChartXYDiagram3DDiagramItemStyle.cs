/*
 * Points the chart element container style at ChartXYDiagram3DDiagramItem. It adds no properties
 * of its own.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ChartXYDiagram3DDiagramItemStyle : XRChartElementDiagramContainerStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(ChartXYDiagram3DDiagramItem);
        }
    }
}

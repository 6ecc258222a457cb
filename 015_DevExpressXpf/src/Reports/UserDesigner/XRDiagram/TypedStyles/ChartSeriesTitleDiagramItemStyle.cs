/*
 * Points the chart element item style at ChartSeriesTitleDiagramItem. It adds no properties.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ChartSeriesTitleDiagramItemStyle : XRChartElementDiagramItemStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(ChartSeriesTitleDiagramItem);
        }
    }
}

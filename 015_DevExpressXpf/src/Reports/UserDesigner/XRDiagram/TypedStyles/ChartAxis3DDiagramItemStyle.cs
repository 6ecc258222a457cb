/*
 * Points the chart element style at ChartAxis3DDiagramItem. It inherits its properties from
 * XRChartElementDiagramItemStyle.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ChartAxis3DDiagramItemStyle : XRChartElementDiagramItemStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(ChartAxis3DDiagramItem);
        }
    }
}

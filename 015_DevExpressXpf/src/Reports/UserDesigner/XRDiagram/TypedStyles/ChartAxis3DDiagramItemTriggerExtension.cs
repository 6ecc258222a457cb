/*
 * Empty trigger extension for 3D chart axis items. It uses the chart element trigger base.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ChartAxis3DDiagramItemTriggerExtension : XRChartElementDiagramItemTriggerExtension {
    }
}

/*
 * Empty trigger extension for simple-diagram series view items. It uses the container trigger
 * base.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ChartSimpleDiagramSeriesViewBaseDiagramItemTriggerExtension : XRChartElementDiagramContainerTriggerExtension {
    }
}

/*
 * Empty trigger extension for XY 2D diagram items. The swift plot trigger derives from it.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ChartXYDiagram2DDiagramItemTriggerExtension : XRChartElementDiagramContainerTriggerExtension {
    }
}

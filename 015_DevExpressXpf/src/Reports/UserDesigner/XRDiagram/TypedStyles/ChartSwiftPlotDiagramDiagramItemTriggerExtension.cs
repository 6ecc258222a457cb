/*
 * Empty trigger extension for swift plot diagram items. It derives from the XY 2D trigger.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ChartSwiftPlotDiagramDiagramItemTriggerExtension : ChartXYDiagram2DDiagramItemTriggerExtension {
    }
}

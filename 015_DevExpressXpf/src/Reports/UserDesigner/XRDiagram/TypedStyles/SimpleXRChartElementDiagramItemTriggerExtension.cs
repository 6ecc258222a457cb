/*
 * Empty trigger extension for simple chart elements. The annotation trigger derives from it.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class SimpleXRChartElementDiagramItemTriggerExtension : XRChartElementDiagramItemTriggerExtension {
    }
}

/*
 * Trigger extension for annotation items. All of its members come from the simple chart element
 * trigger base.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class AnnotationDiagramItemTriggerExtension : SimpleXRChartElementDiagramItemTriggerExtension {
    }
}

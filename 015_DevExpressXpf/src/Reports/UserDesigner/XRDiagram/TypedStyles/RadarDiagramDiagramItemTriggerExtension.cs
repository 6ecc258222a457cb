/*
 * Empty trigger extension for radar diagram items. It uses the container trigger base.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class RadarDiagramDiagramItemTriggerExtension : XRChartElementDiagramContainerTriggerExtension {
    }
}

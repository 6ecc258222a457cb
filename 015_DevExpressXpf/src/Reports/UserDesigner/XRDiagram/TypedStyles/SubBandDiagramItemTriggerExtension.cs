/*
 * Empty trigger extension for sub-band items. The band controls container trigger derives from it.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class SubBandDiagramItemTriggerExtension : BandDiagramItemBaseTriggerExtension {
    }
}

/*
 * Retargets the sub-band style onto BandControlsContainerDiagramItem. It keeps all properties
 * inherited from SubBandDiagramItemStyle.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class BandControlsContainerDiagramItemStyle : SubBandDiagramItemStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(BandControlsContainerDiagramItem);
        }
    }
}

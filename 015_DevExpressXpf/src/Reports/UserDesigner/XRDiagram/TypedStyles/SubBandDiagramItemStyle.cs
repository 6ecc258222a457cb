/*
 * Points the band base style at SubBandDiagramItem. The band controls container style extends this
 * class.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class SubBandDiagramItemStyle : BandDiagramItemBaseStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(SubBandDiagramItem);
        }
    }
}

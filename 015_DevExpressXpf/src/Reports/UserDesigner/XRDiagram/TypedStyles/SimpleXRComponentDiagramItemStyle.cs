/*
 * Narrows XRComponentDiagramItemStyle to SimpleXRComponentDiagramItem. The parameter style builds
 * on this class.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class SimpleXRComponentDiagramItemStyle : XRComponentDiagramItemStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(SimpleXRComponentDiagramItem);
        }
    }
}

/*
 * Narrows XRComponentDiagramItemBaseStyle to XRComponentDiagramItem. The simple component and
 * calculated-field styles build on it.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class XRComponentDiagramItemStyle : XRComponentDiagramItemBaseStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(XRComponentDiagramItem);
        }
    }
}

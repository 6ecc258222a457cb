/*
 * Empty trigger extension for component items. It is the base of the simple component and
 * calculated-field triggers.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class XRComponentDiagramItemTriggerExtension : XRComponentDiagramItemBaseTriggerExtension {
    }
}

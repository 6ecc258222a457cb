/*
 * Empty trigger extension for control containers. It derives from the container base trigger.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;

    public class XRControlDiagramContainerTriggerExtension : XRControlDiagramContainerBaseTriggerExtension {
    }
}

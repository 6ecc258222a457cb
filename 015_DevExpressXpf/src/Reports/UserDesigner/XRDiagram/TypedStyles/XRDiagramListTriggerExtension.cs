/*
 * Trigger-side access to XRDiagramList's Orientation. It offers a literal OrientationKind value
 * only.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Diagram.Core;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class XRDiagramListTriggerExtension : XRControlDiagramContainerBaseTriggerExtension {
        
        /// <summary>
        /// Reads and writes XRDiagramList.OrientationProperty, passing the owner type on reads.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramList), "Orientation")]
        public DevExpress.Diagram.Core.OrientationKind Orientation {
            get {
                return this.GetValue<DevExpress.Diagram.Core.OrientationKind>(XRDiagramList.OrientationProperty, typeof(XRDiagramList));
            }
            set {
                SetValue(XRDiagramList.OrientationProperty, value);
            }
        }
    }
}

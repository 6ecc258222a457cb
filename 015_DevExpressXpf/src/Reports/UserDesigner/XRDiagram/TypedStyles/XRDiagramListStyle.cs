/*
 * Styles XRDiagramList by adding its Orientation property to the container base style. Orientation
 * comes as a literal OrientationKind value and as a markup-extension _Source form. Both forms
 * write XRDiagramList.OrientationProperty.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Diagram.Core;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class XRDiagramListStyle : XRControlDiagramContainerBaseStyle {
        
        /// <summary>
        /// Overrides the container base target so these setters apply to diagram lists.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(XRDiagramList);
        }
        
        /// <summary>
        /// Enum value, read through GetValue with the owner type and written as a setter value.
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
        
        /// <summary>
        /// Markup-extension form of Orientation, so a binding can choose the value. It shares
        /// OrientationProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRDiagramList), "Orientation")]
        public System.Windows.Markup.MarkupExtension Orientation_Source {
            get {
                return GetSource_(XRDiagramList.OrientationProperty);
            }
            set {
                SetSource(XRDiagramList.OrientationProperty, value);
            }
        }
    }
}

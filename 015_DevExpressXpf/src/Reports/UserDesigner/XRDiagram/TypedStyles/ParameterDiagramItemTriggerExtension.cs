/*
 * Trigger-side access to ParameterDiagramItem's Type property. It offers a literal System.Type
 * value only.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ParameterDiagramItemTriggerExtension : SimpleXRComponentDiagramItemTriggerExtension {
        
        /// <summary>
        /// Reads and writes ParameterDiagramItem.TypeProperty directly, passing the owner type on
        /// reads.
        /// </summary>
        [DXTypedStyleDescription(typeof(ParameterDiagramItem), "Type")]
        public System.Type Type {
            get {
                return this.GetValue<System.Type>(ParameterDiagramItem.TypeProperty, typeof(ParameterDiagramItem));
            }
            set {
                SetValue(ParameterDiagramItem.TypeProperty, value);
            }
        }
    }
}

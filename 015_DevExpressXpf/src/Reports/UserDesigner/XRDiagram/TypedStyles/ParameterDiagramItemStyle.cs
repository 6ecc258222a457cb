/*
 * Styles ParameterDiagramItem by adding its Type property, in literal and markup-extension forms,
 * to the simple component style. System.Type is written fully qualified throughout because the
 * file imports no System namespace.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ParameterDiagramItemStyle : SimpleXRComponentDiagramItemStyle {
        
        protected override System.Type GetTargetType() {
            return typeof(ParameterDiagramItem);
        }
        
        /// <summary>
        /// The value is itself a System.Type. It is read through GetValue with the owner type and
        /// written as a setter value.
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
        
        /// <summary>
        /// Markup-extension form of Type. It shares ParameterDiagramItem.TypeProperty with the
        /// literal property.
        /// </summary>
        [DXTypedStyleDescription(typeof(ParameterDiagramItem), "Type")]
        public System.Windows.Markup.MarkupExtension Type_Source {
            get {
                return GetSource_(ParameterDiagramItem.TypeProperty);
            }
            set {
                SetSource(ParameterDiagramItem.TypeProperty, value);
            }
        }
    }
}

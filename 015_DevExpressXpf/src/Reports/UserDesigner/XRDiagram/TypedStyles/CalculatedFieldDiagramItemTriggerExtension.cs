/*
 * Trigger-side access to the calculated-field DataMember and DataSource properties. It offers
 * literal values only, with no _Source variants.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class CalculatedFieldDiagramItemTriggerExtension : XRComponentDiagramItemTriggerExtension {
        
        /// <summary>
        /// Reads and writes CalculatedFieldDiagramItem.DataMemberProperty as a string.
        /// </summary>
        [DXTypedStyleDescription(typeof(CalculatedFieldDiagramItem), "DataMember")]
        public string DataMember {
            get {
                return this.GetValue<string>(CalculatedFieldDiagramItem.DataMemberProperty, typeof(CalculatedFieldDiagramItem));
            }
            set {
                SetValue(CalculatedFieldDiagramItem.DataMemberProperty, value);
            }
        }
        
        /// <summary>
        /// Reads and writes CalculatedFieldDiagramItem.DataSourceProperty. Because it is typed as
        /// object, any value passes through unchanged.
        /// </summary>
        [DXTypedStyleDescription(typeof(CalculatedFieldDiagramItem), "DataSource")]
        public object DataSource {
            get {
                return this.GetValue<object>(CalculatedFieldDiagramItem.DataSourceProperty, typeof(CalculatedFieldDiagramItem));
            }
            set {
                SetValue(CalculatedFieldDiagramItem.DataSourceProperty, value);
            }
        }
    }
}

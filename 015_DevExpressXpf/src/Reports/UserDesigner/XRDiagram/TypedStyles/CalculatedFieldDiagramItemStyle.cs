/*
 * Styles CalculatedFieldDiagramItem by adding DataMember and DataSource to the inherited component
 * style properties. Each one comes as a literal property and a markup-extension _Source twin. Both
 * twins write the same dependency property on CalculatedFieldDiagramItem.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class CalculatedFieldDiagramItemStyle : XRComponentDiagramItemStyle {
        
        /// <summary>
        /// Overrides the component style target so the setters apply to calculated-field items.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(CalculatedFieldDiagramItem);
        }
        
        /// <summary>
        /// String data member, read through GetValue with the owner type and written as a plain
        /// setter value.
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
        /// Lets a binding or resource supply DataMember instead of a literal string. It addresses
        /// the same DataMemberProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(CalculatedFieldDiagramItem), "DataMember")]
        public System.Windows.Markup.MarkupExtension DataMember_Source {
            get {
                return GetSource_(CalculatedFieldDiagramItem.DataMemberProperty);
            }
            set {
                SetSource(CalculatedFieldDiagramItem.DataMemberProperty, value);
            }
        }
        
        /// <summary>
        /// Typed as object, so any data source instance can be assigned as the setter value.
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
        
        /// <summary>
        /// Markup-extension form of DataSource, keyed on the same DataSourceProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(CalculatedFieldDiagramItem), "DataSource")]
        public System.Windows.Markup.MarkupExtension DataSource_Source {
            get {
                return GetSource_(CalculatedFieldDiagramItem.DataSourceProperty);
            }
            set {
                SetSource(CalculatedFieldDiagramItem.DataSourceProperty, value);
            }
        }
    }
}

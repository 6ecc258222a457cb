/*
 * Styles DetailReportBandDiagramItem by adding DataMember and DataSource to the band style
 * properties. Each one is offered as a literal value and a markup-extension _Source twin. Both
 * twins write the same dependency property on the detail band item.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using System.Windows.Diagnostics;
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class DetailReportBandDiagramItemStyle : BandDiagramItemStyle {
        
        /// <summary>
        /// Overrides the band style target so these setters apply to detail report band items.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(DetailReportBandDiagramItem);
        }
        
        /// <summary>
        /// String data member, read through GetValue with the owner type and written as a setter
        /// value.
        /// </summary>
        [DXTypedStyleDescription(typeof(DetailReportBandDiagramItem), "DataMember")]
        public string DataMember {
            get {
                return this.GetValue<string>(DetailReportBandDiagramItem.DataMemberProperty, typeof(DetailReportBandDiagramItem));
            }
            set {
                SetValue(DetailReportBandDiagramItem.DataMemberProperty, value);
            }
        }
        
        /// <summary>
        /// Markup-extension form of DataMember, so a binding can supply the string. It shares
        /// DataMemberProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(DetailReportBandDiagramItem), "DataMember")]
        public System.Windows.Markup.MarkupExtension DataMember_Source {
            get {
                return GetSource_(DetailReportBandDiagramItem.DataMemberProperty);
            }
            set {
                SetSource(DetailReportBandDiagramItem.DataMemberProperty, value);
            }
        }
        
        /// <summary>
        /// Typed as object, so the setter stores whatever data source instance is assigned.
        /// </summary>
        [DXTypedStyleDescription(typeof(DetailReportBandDiagramItem), "DataSource")]
        public object DataSource {
            get {
                return this.GetValue<object>(DetailReportBandDiagramItem.DataSourceProperty, typeof(DetailReportBandDiagramItem));
            }
            set {
                SetValue(DetailReportBandDiagramItem.DataSourceProperty, value);
            }
        }
        
        /// <summary>
        /// Markup-extension form of DataSource, keyed on the same DataSourceProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(DetailReportBandDiagramItem), "DataSource")]
        public System.Windows.Markup.MarkupExtension DataSource_Source {
            get {
                return GetSource_(DetailReportBandDiagramItem.DataSourceProperty);
            }
            set {
                SetSource(DetailReportBandDiagramItem.DataSourceProperty, value);
            }
        }
    }
}

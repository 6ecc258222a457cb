/*
 * Trigger-side access to the detail band's DataMember and DataSource. It offers literal values
 * only and adds them to the band trigger base.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    using DevExpress.Xpf.Diagram;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class DetailReportBandDiagramItemTriggerExtension : BandDiagramItemTriggerExtension {
        
        /// <summary>
        /// Reads and writes DetailReportBandDiagramItem.DataMemberProperty as a string.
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
        /// Reads and writes DetailReportBandDiagramItem.DataSourceProperty as an untyped object.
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
    }
}

/*
 * Extends the simple XRControl diagram item trigger extension with XRSubreportDiagramItem's
 * ReportSource and ReportSourceUrl as value-only members. Each getter passes the dependency
 * property, with XRSubreportDiagramItem as owner type, to GetValue, and each setter hands the pair
 * to SetValue. Unlike the matching style, it has no GetTargetType override.
 */
using DevExpress.XtraReports.UI;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.XRDiagram;

namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    public class XRSubreportDiagramItemTriggerExtension : SimpleXRControlDiagramItemBaseTriggerExtension {
        [DXTypedStyleDescription(typeof(XRSubreportDiagramItem), "ReportSource")]
        public XtraReport ReportSource {
            get { return GetValue<XtraReport>(XRSubreportDiagramItem.ReportSourceProperty, typeof(XRSubreportDiagramItem)); }
            set { SetValue(XRSubreportDiagramItem.ReportSourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRSubreportDiagramItem), "ReportSourceUrl")]
        public string ReportSourceUrl {
            get { return GetValue<string>(XRSubreportDiagramItem.ReportSourceUrlProperty, typeof(XRSubreportDiagramItem)); }
            set { SetValue(XRSubreportDiagramItem.ReportSourceUrlProperty, value); }
        }
    }
}

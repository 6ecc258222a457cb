/*
 * Adds to the simple XRControl diagram item style the two report-source dependency properties of
 * XRSubreportDiagramItem. Each has a typed value member and a MarkupExtension source member.
 * GetTargetType reports XRSubreportDiagramItem as the style's target.
 */
using System;
using System.Windows.Markup;
using DevExpress.XtraReports.UI;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Reports.UserDesigner.XRDiagram;

namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    public class XRSubreportDiagramItemStyle : SimpleXRControlDiagramItemBaseStyle {
        protected override Type GetTargetType() { return typeof(XRSubreportDiagramItem); }
        [DXTypedStyleDescription(typeof(XRSubreportDiagramItem), "ReportSource")]
        public XtraReport ReportSource {
            get { return GetValue<XtraReport>(XRSubreportDiagramItem.ReportSourceProperty, typeof(XRSubreportDiagramItem)); }
            set { SetValue(XRSubreportDiagramItem.ReportSourceProperty, value); }
        }
        /// <summary>
        /// Lets markup supply the report through an extension, such as a binding, instead of a
        /// literal instance.
        /// </summary>
        [DXTypedStyleDescription(typeof(XRSubreportDiagramItem), "ReportSource")]
        public MarkupExtension ReportSource_Source {
            get { return GetSource_(XRSubreportDiagramItem.ReportSourceProperty); }
            set { SetSource(XRSubreportDiagramItem.ReportSourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRSubreportDiagramItem), "ReportSourceUrl")]
        public string ReportSourceUrl {
            get { return GetValue<string>(XRSubreportDiagramItem.ReportSourceUrlProperty, typeof(XRSubreportDiagramItem)); }
            set { SetValue(XRSubreportDiagramItem.ReportSourceUrlProperty, value); }
        }
        [DXTypedStyleDescription(typeof(XRSubreportDiagramItem), "ReportSourceUrl")]
        public MarkupExtension ReportSourceUrl_Source {
            get { return GetSource_(XRSubreportDiagramItem.ReportSourceUrlProperty); }
            set { SetSource(XRSubreportDiagramItem.ReportSourceUrlProperty, value); }
        }
    }
}

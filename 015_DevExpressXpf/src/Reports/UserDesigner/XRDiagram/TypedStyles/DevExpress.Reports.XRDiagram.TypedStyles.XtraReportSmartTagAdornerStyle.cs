/*
 * Declares a style tied to XtraReportSmartTagAdorner through GetTargetType and an empty trigger
 * extension; neither adds properties to its smart-tag adorner base.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;


using DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles;

namespace DevExpress.Xpf.Reports.UserDesigner.XRDiagram.TypedStyles {
    public class  XtraReportSmartTagAdornerStyle: XRSmartTagAdornerBaseStyle {
        protected override Type GetTargetType() { return typeof(XtraReportSmartTagAdorner); }
    }
    public class  XtraReportSmartTagAdornerTriggerExtension: XRSmartTagAdornerBaseTriggerExtension {
    }
}

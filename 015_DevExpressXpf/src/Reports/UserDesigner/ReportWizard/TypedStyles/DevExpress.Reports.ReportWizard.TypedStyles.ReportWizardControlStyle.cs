/*
 * Gives XAML a typed way to style the report wizard control. A style class and a trigger-extension
 * class each expose the control's Report and ReportStorage dependency properties as ordinary CLR
 * properties. Every getter reads through the inherited GetValue, passing the dependency property
 * and typeof(ReportWizardControl), and every setter writes through SetValue, so neither class
 * keeps fields of its own. The style class also pairs each property with a MarkupExtension-typed
 * _Source member that goes through GetSource_ and SetSource. The trigger extension offers only the
 * plain typed properties.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;


using DevExpress.Xpf.DataAccess.DataSourceWizard.TypedStyles;

namespace DevExpress.Xpf.Reports.UserDesigner.ReportWizard.TypedStyles {
    /// <summary>
    /// Inherits the data-source wizard base style, so members declared there are reachable through
    /// this class too. GetTargetType reports ReportWizardControl to the base class, and each
    /// GetValue call below passes the same type, so the two must change together.
    /// </summary>
    public class  ReportWizardControlStyle: DevExpress.Xpf.DataAccess.DataSourceWizard.TypedStyles.DataSourceWizardControlBaseStyle {
        protected override Type GetTargetType() { return typeof(ReportWizardControl); }
        [DXTypedStyleDescriptionAttribute(typeof(ReportWizardControl), "Report")]
        public DevExpress.XtraReports.UI.XtraReport Report {
            get { return GetValue<DevExpress.XtraReports.UI.XtraReport>(ReportWizardControl.ReportProperty, typeof(ReportWizardControl)); }
            set { SetValue(ReportWizardControl.ReportProperty, value); }
        }
        /// <summary>
        /// Report and Report_Source both address ReportWizardControl.ReportProperty, one holding an
        /// XtraReport and one a MarkupExtension. The MarkupExtension type accepts extensions such
        /// as a Binding, which the XtraReport-typed member could not take.
        /// </summary>
        [DXTypedStyleDescriptionAttribute(typeof(ReportWizardControl), "Report")]
        public System.Windows.Markup.MarkupExtension Report_Source {
            get { return GetSource_(ReportWizardControl.ReportProperty); }
            set { SetSource(ReportWizardControl.ReportProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportWizardControl), "ReportStorage")]
        public DevExpress.Xpf.Reports.UserDesigner.IReportStorage ReportStorage {
            get { return GetValue<DevExpress.Xpf.Reports.UserDesigner.IReportStorage>(ReportWizardControl.ReportStorageProperty, typeof(ReportWizardControl)); }
            set { SetValue(ReportWizardControl.ReportStorageProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportWizardControl), "ReportStorage")]
        public System.Windows.Markup.MarkupExtension ReportStorage_Source {
            get { return GetSource_(ReportWizardControl.ReportStorageProperty); }
            set { SetSource(ReportWizardControl.ReportStorageProperty, value); }
        }
    }
    /// <summary>
    /// Mirrors the style's Report and ReportStorage members with the same GetValue and SetValue
    /// calls, but has no _Source members, so every value set here must already be of the property's
    /// own type.
    /// </summary>
    public class  ReportWizardControlTriggerExtension: DevExpress.Xpf.DataAccess.DataSourceWizard.TypedStyles.DataSourceWizardControlBaseTriggerExtension {
        [DXTypedStyleDescriptionAttribute(typeof(ReportWizardControl), "Report")]
        public DevExpress.XtraReports.UI.XtraReport Report {
            get { return GetValue<DevExpress.XtraReports.UI.XtraReport>(ReportWizardControl.ReportProperty, typeof(ReportWizardControl)); }
            set { SetValue(ReportWizardControl.ReportProperty, value); }
        }
        [DXTypedStyleDescriptionAttribute(typeof(ReportWizardControl), "ReportStorage")]
        public DevExpress.Xpf.Reports.UserDesigner.IReportStorage ReportStorage {
            get { return GetValue<DevExpress.Xpf.Reports.UserDesigner.IReportStorage>(ReportWizardControl.ReportStorageProperty, typeof(ReportWizardControl)); }
            set { SetValue(ReportWizardControl.ReportStorageProperty, value); }
        }
    }
}

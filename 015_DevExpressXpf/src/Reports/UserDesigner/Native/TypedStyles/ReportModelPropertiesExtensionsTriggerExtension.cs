/*
 * Trigger-side counterpart of the ScriptsCommandBindingProvider style. It takes only a literal
 * CommandBindingProvider, with no markup-extension form.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles {
    using System.Windows;
    using System.Windows.Markup;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.CodeView.ViewModel;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ReportModelPropertiesExtensionsTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
        
        /// <summary>
        /// Reads and writes ReportModelPropertiesExtensions.ScriptsCommandBindingProviderProperty
        /// directly, passing the owner type on reads.
        /// </summary>
        [DXTypedStyleDescription(typeof(ReportModelPropertiesExtensions), "ScriptsCommandBindingProvider")]
        public DevExpress.Xpf.CodeView.ViewModel.CommandBindingProvider ScriptsCommandBindingProvider {
            get {
                return this.GetValue<DevExpress.Xpf.CodeView.ViewModel.CommandBindingProvider>(ReportModelPropertiesExtensions.ScriptsCommandBindingProviderProperty, typeof(ReportModelPropertiesExtensions));
            }
            set {
                SetValue(ReportModelPropertiesExtensions.ScriptsCommandBindingProviderProperty, value);
            }
        }
    }
}

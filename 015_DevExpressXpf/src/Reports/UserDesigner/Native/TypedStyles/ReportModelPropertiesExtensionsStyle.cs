/*
 * Exposes ReportModelPropertiesExtensions' ScriptsCommandBindingProvider dependency property as a
 * typed style property. The literal form holds a CommandBindingProvider instance. The _Source form
 * holds a markup extension that produces one. Both forms share the same dependency property.
 */
namespace DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles {
    using System.Windows;
    using System.Windows.Diagnostics;
    using System.Windows.Markup;
    using DevExpress.XtraReports.UI;
    using DevExpress.Xpf.CodeView.ViewModel;
    using DevExpress.Xpf.TypedStyles;
    
    
    public class ReportModelPropertiesExtensionsStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
        
        /// <summary>
        /// Reads through GetValue with the property and its owner type. Writes store the provider
        /// object itself as the setter value.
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
        
        /// <summary>
        /// Markup-extension form of ScriptsCommandBindingProvider. It addresses the same dependency
        /// property, so only one of the two forms is meant to describe the value.
        /// </summary>
        [DXTypedStyleDescription(typeof(ReportModelPropertiesExtensions), "ScriptsCommandBindingProvider")]
        public System.Windows.Markup.MarkupExtension ScriptsCommandBindingProvider_Source {
            get {
                return GetSource_(ReportModelPropertiesExtensions.ScriptsCommandBindingProviderProperty);
            }
            set {
                SetSource(ReportModelPropertiesExtensions.ScriptsCommandBindingProviderProperty, value);
            }
        }
    }
}

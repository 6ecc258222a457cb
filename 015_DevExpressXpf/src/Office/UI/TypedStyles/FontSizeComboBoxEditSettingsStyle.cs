/*
 * Extends the combo box settings style with the OfficeFontSizeProvider setting of
 * FontSizeComboBoxEditSettings and targets FontSizeComboBoxEditSettings. The provider is read and
 * written through GetValue and SetValue with OfficeFontSizeProviderProperty, and its _Source twin
 * lets a MarkupExtension supply it through GetSource_ and SetSource.
 */
using System;

namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class FontSizeComboBoxEditSettingsStyle : DevExpress.Xpf.Editors.Settings.TypedStyles.ComboBoxEditSettingsStyle {
        protected override Type GetTargetType() { return typeof(FontSizeComboBoxEditSettings); }
        /// <summary>
        /// Typed as the IOfficeFontSizeProvider interface, so any implementation can be assigned.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FontSizeComboBoxEditSettings), "OfficeFontSizeProvider")]
        public IOfficeFontSizeProvider OfficeFontSizeProvider { get { return GetValue<IOfficeFontSizeProvider>(FontSizeComboBoxEditSettings.OfficeFontSizeProviderProperty, typeof(FontSizeComboBoxEditSettings)); } set { SetValue(FontSizeComboBoxEditSettings.OfficeFontSizeProviderProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FontSizeComboBoxEditSettings), "OfficeFontSizeProvider")]
        public System.Windows.Markup.MarkupExtension OfficeFontSizeProvider_Source { get { return GetSource_(FontSizeComboBoxEditSettings.OfficeFontSizeProviderProperty); } set { SetSource(FontSizeComboBoxEditSettings.OfficeFontSizeProviderProperty, value); } }
    }
}

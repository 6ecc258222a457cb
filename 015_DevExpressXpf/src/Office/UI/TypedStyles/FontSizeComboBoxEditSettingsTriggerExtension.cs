/*
 * Trigger form of FontSizeComboBoxEditSettingsStyle: the OfficeFontSizeProvider interface value
 * goes through GetValue and SetValue on the same dependency property, and it declares no _Source
 * form and no target type.
 */
namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class FontSizeComboBoxEditSettingsTriggerExtension : DevExpress.Xpf.Editors.Settings.TypedStyles.ComboBoxEditSettingsTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FontSizeComboBoxEditSettings), "OfficeFontSizeProvider")]
        public IOfficeFontSizeProvider OfficeFontSizeProvider { get { return GetValue<IOfficeFontSizeProvider>(FontSizeComboBoxEditSettings.OfficeFontSizeProviderProperty, typeof(FontSizeComboBoxEditSettings)); } set { SetValue(FontSizeComboBoxEditSettings.OfficeFontSizeProviderProperty, value); } }
    }
}

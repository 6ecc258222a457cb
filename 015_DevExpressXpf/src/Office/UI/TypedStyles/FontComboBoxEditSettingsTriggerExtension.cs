/*
 * Trigger counterpart of FontComboBoxEditSettingsStyle; it exposes the ItemFontFamily string
 * through GetValue and SetValue, with no _Source form and no target type override.
 */
namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class FontComboBoxEditSettingsTriggerExtension : DevExpress.Xpf.Editors.Settings.TypedStyles.ComboBoxEditSettingsTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FontComboBoxEditSettings), "ItemFontFamily")]
        public string ItemFontFamily { get { return GetValue<string>(FontComboBoxEditSettings.ItemFontFamilyProperty, typeof(FontComboBoxEditSettings)); } set { SetValue(FontComboBoxEditSettings.ItemFontFamilyProperty, value); } }
    }
}

/*
 * Extends the combo box settings style with the ItemFontFamily setting of FontComboBoxEditSettings
 * and targets FontComboBoxEditSettings. The string value goes through GetValue and SetValue, and
 * its _Source twin passes a MarkupExtension for the same property through GetSource_ and
 * SetSource.
 */
using System;

namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class FontComboBoxEditSettingsStyle : DevExpress.Xpf.Editors.Settings.TypedStyles.ComboBoxEditSettingsStyle {
        protected override Type GetTargetType() { return typeof(FontComboBoxEditSettings); }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FontComboBoxEditSettings), "ItemFontFamily")]
        public string ItemFontFamily { get { return GetValue<string>(FontComboBoxEditSettings.ItemFontFamilyProperty, typeof(FontComboBoxEditSettings)); } set { SetValue(FontComboBoxEditSettings.ItemFontFamilyProperty, value); } }
        /// <summary>
        /// Shares ItemFontFamilyProperty with the value form above, so both forms target one
        /// property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(FontComboBoxEditSettings), "ItemFontFamily")]
        public System.Windows.Markup.MarkupExtension ItemFontFamily_Source { get { return GetSource_(FontComboBoxEditSettings.ItemFontFamilyProperty); } set { SetSource(FontComboBoxEditSettings.ItemFontFamilyProperty, value); } }
    }
}

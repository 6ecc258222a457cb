/*
 * Trigger class for FontComboBoxEdit with nothing beyond its combo box base.
 */
namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class FontComboBoxEditTriggerExtension : DevExpress.Xpf.Editors.TypedStyles.ComboBoxEditTriggerExtension {
    }
}

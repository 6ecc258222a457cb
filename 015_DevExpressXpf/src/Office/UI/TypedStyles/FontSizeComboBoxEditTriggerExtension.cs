/*
 * Trigger class for FontSizeComboBoxEdit that adds nothing to its combo box base.
 */
namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class FontSizeComboBoxEditTriggerExtension : DevExpress.Xpf.Editors.TypedStyles.ComboBoxEditTriggerExtension {
    }
}

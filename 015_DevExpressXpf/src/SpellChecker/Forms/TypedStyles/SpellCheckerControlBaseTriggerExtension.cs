/*
 * Declares no members; all trigger properties come from ControlTriggerExtension.
 */
namespace DevExpress.Xpf.SpellChecker.Forms.TypedStyles {
    public class SpellCheckerControlBaseTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
    }
}

/*
 * Base style for the spell checker forms; GetTargetType returns SpellCheckerControlBase, which
 * CustomDictionaryControlStyle overrides.
 */
using System;
namespace DevExpress.Xpf.SpellChecker.Forms.TypedStyles {
    public class SpellCheckerControlBaseStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override Type GetTargetType() {
            return typeof(SpellCheckerControlBase);
        }
    }
}

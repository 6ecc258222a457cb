/*
 * Points the combo box edit style at FontComboBoxEdit without adding any properties.
 */
using System;

namespace DevExpress.Xpf.Office.UI.TypedStyles {
    public class FontComboBoxEditStyle : DevExpress.Xpf.Editors.TypedStyles.ComboBoxEditStyle {
        protected override Type GetTargetType() { return typeof(FontComboBoxEdit); }
    }
}

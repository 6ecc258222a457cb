/*
 * Retargets the combo box edit typed style at ComboBoxCellInplaceEditor through GetTargetType. The
 * paired trigger extension inherits the combo box trigger members without adding any.
 */
using System;
using DevExpress.Xpf.Editors.TypedStyles;

namespace DevExpress.Xpf.Spreadsheet.Internal.TypedStyles {
    #region ComboBoxCellInplaceEditor
    public class ComboBoxCellInplaceEditorStyle : ComboBoxEditStyle {
        protected override Type GetTargetType() { return typeof(ComboBoxCellInplaceEditor); }
    }
    public class ComboBoxCellInplaceEditorTriggerExtension : ComboBoxEditTriggerExtension {
    }
    #endregion
}

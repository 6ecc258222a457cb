/*
 * Points the combo box edit typed style at XpfDataValidationInplaceEditor via GetTargetType, so
 * only the target type differs from ComboBoxEditStyle. Its trigger extension adds nothing.
 */
using System;
using DevExpress.Xpf.Editors.TypedStyles;

namespace DevExpress.Xpf.Spreadsheet.Internal.TypedStyles {
    #region XpfDataValidationInplaceEditor
    public class XpfDataValidationInplaceEditorStyle : ComboBoxEditStyle {
        protected override Type GetTargetType() { return typeof(XpfDataValidationInplaceEditor); }
    }
    public class XpfDataValidationInplaceEditorTriggerExtension : ComboBoxEditTriggerExtension {
    }
    #endregion
}

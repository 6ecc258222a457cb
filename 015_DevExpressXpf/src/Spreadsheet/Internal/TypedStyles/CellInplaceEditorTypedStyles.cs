/*
 * Binds a typed style to XpfCellInplaceEditor by overriding GetTargetType. The trigger extension
 * adds nothing to the base in-place editor trigger extension.
 */
using DevExpress.Xpf.Editors.TypedStyles;
using System;

namespace DevExpress.Xpf.Spreadsheet.Internal.TypedStyles {
    #region XpfCellInplaceEditor
    public class XpfCellInplaceEditorStyle : XpfCellInplaceEditorBaseStyle {
        protected override Type GetTargetType() { return typeof(XpfCellInplaceEditor); }
    }
    public class XpfCellInplaceEditorTriggerExtension : XpfCellInplaceEditorBaseTriggerExtension {
    }
    #endregion
}

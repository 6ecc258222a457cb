/*
 * Retargets the date edit typed style at DateEditCellInplaceEditor through GetTargetType. The
 * matching trigger extension inherits the date edit trigger members without adding any.
 */
using System;
using DevExpress.Xpf.Editors.TypedStyles;

namespace DevExpress.Xpf.Spreadsheet.Internal.TypedStyles {
    #region DateEditCellInplaceEditor
    public class DateEditCellInplaceEditorStyle : DateEditStyle {
        protected override Type GetTargetType() { return typeof(DateEditCellInplaceEditor); }
    }
    public class DateEditCellInplaceEditorTriggerExtension : DateEditTriggerExtension {
    }
    #endregion
}

/*
 * Applies the panel typed style to XpfCustomCellInplaceEditor, changing only the type that
 * GetTargetType reports. The trigger extension keeps the panel trigger members as they are.
 */
using System;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Spreadsheet.Internal.TypedStyles {
    #region XpfCustomCellInplaceEditor
    public class XpfCustomCellInplaceEditorStyle : PanelStyle {
        protected override Type GetTargetType() { return typeof(XpfCustomCellInplaceEditor); }
    }
    public class XpfCustomCellInplaceEditorTriggerExtension : PanelTriggerExtension {
    }
    #endregion
}

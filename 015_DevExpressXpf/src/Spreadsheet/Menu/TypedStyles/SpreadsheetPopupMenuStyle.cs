/*
 * Retargets the customizable popup menu base typed style at SpreadsheetPopupMenu through
 * GetTargetType. The trigger extension inherits the base trigger members unchanged.
 */
using DevExpress.Xpf.Bars.TypedStyles;
using System;

namespace DevExpress.Xpf.Spreadsheet.Menu.TypedStyles {
    #region SpreadsheetPopupMenu
    public class SpreadsheetPopupMenuStyle : CustomizablePopupMenuBaseStyle {
        protected override Type GetTargetType() { return typeof(SpreadsheetPopupMenu); }
    }
    public class SpreadsheetPopupMenuTriggerExtension : CustomizablePopupMenuBaseTriggerExtension {
    }
    #endregion
}

/*
 * Adds the Id dependency property of RemoveSpreadsheetCommandAction to the bar item link removal
 * typed style and trigger. Both read and write the value through the base GetValue and SetValue,
 * keyed by RemoveSpreadsheetCommandAction.IdProperty. Only the style also offers a markup
 * extension source for it.
 */
using DevExpress.Xpf.Bars.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using DevExpress.XtraSpreadsheet.Commands;
using System;

namespace DevExpress.Xpf.Spreadsheet.Menu.TypedStyles {
    #region RemoveSpreadsheetCommandAction
    public class RemoveSpreadsheetCommandActionStyle : RemoveBarItemLinkActionStyle {
        protected override Type GetTargetType() { return typeof(RemoveSpreadsheetCommandAction); }
        [DXTypedStyleDescription(typeof(RemoveSpreadsheetCommandAction), "Id")]
        public SpreadsheetCommandId Id { get { return GetValue<SpreadsheetCommandId>(RemoveSpreadsheetCommandAction.IdProperty, typeof(RemoveSpreadsheetCommandAction)); } set { SetValue(RemoveSpreadsheetCommandAction.IdProperty, value); } }
        /// <summary>
        /// Targets the same property as Id but accepts a markup extension such as a Binding, stored
        /// through SetSource instead of as a plain value.
        /// </summary>
        [DXTypedStyleDescription(typeof(RemoveSpreadsheetCommandAction), "Id")]
        public System.Windows.Markup.MarkupExtension Id_Source { get { return GetSource_(RemoveSpreadsheetCommandAction.IdProperty); } set { SetSource(RemoveSpreadsheetCommandAction.IdProperty, value); } }
    }
    public class RemoveSpreadsheetCommandActionTriggerExtension : RemoveBarItemLinkActionTriggerExtension {
        /// <summary>
        /// Lets a trigger set the command Id only as a plain SpreadsheetCommandId value.
        /// </summary>
        [DXTypedStyleDescription(typeof(RemoveSpreadsheetCommandAction), "Id")]
        public SpreadsheetCommandId Id { get { return GetValue<SpreadsheetCommandId>(RemoveSpreadsheetCommandAction.IdProperty, typeof(RemoveSpreadsheetCommandAction)); } set { SetValue(RemoveSpreadsheetCommandAction.IdProperty, value); } }
    }
    #endregion
}

/*
 * Save command that writes no file: it copies its control's document, as Open XML bytes, into a
 * parent RichEditControl and marks that parent as modified.
 */
using System;
using DevExpress.Utils.Commands;
using DevExpress.XtraRichEdit;
using System.IO.Compression;
using DevExpress.XtraRichEdit.Commands;

namespace DevExpress.ExpressApp.Office.Win {
    public class CustomSaveDocumentCommand : SaveDocumentCommand {
        RichEditControl parentRichEditControl;
        public CustomSaveDocumentCommand(IRichEditControl control, RichEditControl parentRichEditControl)
            : base(control) {
            this.parentRichEditControl = parentRichEditControl;
        }
        protected override void ExecuteCore() {
            RichEditControl richEditControl = (RichEditControl)Control;
            parentRichEditControl.OpenXmlBytes = richEditControl.OpenXmlBytes;
            parentRichEditControl.BeginInvoke(new Action(() => parentRichEditControl.Modified = true));
            // The parent is flagged later through BeginInvoke while this control is cleared at
            // once, so the unsaved state moves from this control to the parent.
            richEditControl.Modified = false;
        }
    }
}

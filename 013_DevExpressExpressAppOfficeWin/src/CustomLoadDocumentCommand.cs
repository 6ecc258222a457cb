/*
 * Load command that, after the inner control reports a successful document load, marks the
 * RichEditControl as modified.
 */
using System;
using DevExpress.Utils.Commands;
using DevExpress.XtraRichEdit;
using System.IO.Compression;
using DevExpress.XtraRichEdit.Commands;

namespace DevExpress.ExpressApp.Office.Win {
    public class CustomLoadDocumentCommand : LoadDocumentCommand {
        public CustomLoadDocumentCommand(IRichEditControl control)
            : base(control) {
        }
        protected override void ExecuteCore() {
            RichEditControl richEditControl = (RichEditControl)Control;
            CheckExecutedAtUIThread();
            // BeginInvoke posts the Modified assignment to the UI message queue, so it runs after
            // the load call returns; a false result leaves the flag untouched.
            if (base.InnerControl.LoadDocument())
                richEditControl.BeginInvoke(new Action(() => richEditControl.Modified = true));
        }
    }
}

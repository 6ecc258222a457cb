/*
 * Save command whose execution does nothing, so invoking save on the attached control has no
 * effect.
 */
using DevExpress.XtraRichEdit.Commands;
using DevExpress.XtraRichEdit;
namespace DevExpress.ExpressApp.Office.Win {
    public class EmptySaveDocumentCommand : SaveDocumentCommand
    {
        public EmptySaveDocumentCommand(IRichEditControl control) : base(control)
        {
        }
        protected override void ExecuteCore()
        {
        }
    }
}

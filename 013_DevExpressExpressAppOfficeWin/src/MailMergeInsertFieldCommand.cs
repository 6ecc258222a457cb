using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Utils;
using DevExpress.XtraRichEdit;
using DevExpress.XtraRichEdit.Commands;
using DevExpress.ExpressApp.Model;
using DevExpress.Utils.Commands;

namespace DevExpress.ExpressApp.Office.Win {
    /// <summary>
    /// Inserts an INCLUDEPICTURE field for binary image members instead of a plain merge field, so
    /// images merge as pictures.
    /// </summary>
    public class MailMergeInsertFieldCommand : InsertMergeFieldCommand {
        ITypeInfo typeInfo;
        public MailMergeInsertFieldCommand(RichEditControl control, ITypeInfo typeInfo) : base(control) {
            Guard.ArgumentNotNull(typeInfo, "typeInfo");
            this.typeInfo = typeInfo;
        }
        protected override void ExecuteCore() {
            IMemberInfo member = typeInfo.FindMember(FieldArgument);
            if(member != null && ModelNodesGeneratorBase.IsBinaryImage(member)) {
                InsertFieldCommand command = new InsertFieldCommand(Control);
                command.FieldCode = string.Format("INCLUDEPICTURE {0}{1}", ImageStreamProvider.Prefix, FieldArgument);
                // The source type is passed on so the inner command behaves as if it were started
                // the same way as this one.
                command.CommandSourceType = CommandSourceType;
                command.Execute();
            } else {
                // Members that are not found or are not images fall back to the normal merge
                // field.
                base.ExecuteCore();
            }
        }
    }
}

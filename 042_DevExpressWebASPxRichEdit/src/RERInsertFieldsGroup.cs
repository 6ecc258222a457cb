/*
 * Specializes RERGroup for inserting fields, with a localized default caption, pass-through
 * properties carrying designer attributes, and overrides that report an image name, no client
 * command and an access key to the base.
 */
using System.ComponentModel;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERInsertFieldsGroup : RERGroup {
        /// <summary>
        /// The parameterless form resolves the caption through ASPxRichEditLocalizer before
        /// delegating to the text constructor.
        /// </summary>
        public RERInsertFieldsGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupInsertFields)) {
        }
        public RERInsertFieldsGroup(string text)
            : base(text) {
        }
        [
        DefaultValue(false),
        Description("")]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [
        DefaultValue("Insert Fields"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "InsertDataField"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        /// <summary>
        /// RERIllustrationsGroup returns the same access key.
        /// </summary>
        protected override string DefaultAccessKey { get { return "ZI"; } }
    }
}

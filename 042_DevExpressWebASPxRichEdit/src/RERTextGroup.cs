/*
 * Specializes RERGroup for the Text group, with a localized caption, properties that pass through
 * to the base only to hold designer attributes, and overrides giving an image name, no client
 * command and an access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERTextGroup : RERGroup {
        public RERTextGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupText)) {
        }
        public RERTextGroup(string text)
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
        DefaultValue("Text"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "InsertTextBox"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        /// <summary>
        /// Like those of RERCaptionsGroup and RERTableOfContentsGroup, this key lacks the Z prefix
        /// that most groups here use.
        /// </summary>
        protected override string DefaultAccessKey { get { return "TE"; } }
    }
}

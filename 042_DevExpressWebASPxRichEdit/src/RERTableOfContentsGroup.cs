/*
 * Specializes RERGroup for a table of contents and takes the default caption from
 * RichEditExtensionsLocalizer in the XtraRichEdit localization namespace. Its properties forward
 * to the base to carry designer attributes, and its overrides provide an image name, no client
 * command and an access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.XtraRichEdit.Localization;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERTableOfContentsGroup : RERGroup {
        /// <summary>
        /// Passing a string to the other constructor skips RichEditExtensionsLocalizer entirely.
        /// </summary>
        public RERTableOfContentsGroup()
            : this(RichEditExtensionsLocalizer.GetString(RichEditExtensionsStringId.GroupTableOfContents)) {
        }
        public RERTableOfContentsGroup(string text)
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
        DefaultValue("Table of Contents"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "InsertTableOfContents"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        protected override string DefaultAccessKey { get { return "TO"; } }
    }
}

/*
 * Specializes RERGroup for links. The parameterless constructor supplies a localized caption, the
 * properties forward to the base only to carry designer attributes, and the overrides hand
 * RERGroup an image name, no client command and an access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERLinksGroup : RERGroup {
        public RERLinksGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupLinks)) {
        }
        public RERLinksGroup(string text)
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
        DefaultValue("Links"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "Hyperlink"; } }
        /// <summary>
        /// Every group in this document returns None here except those whose launcher default is
        /// true.
        /// </summary>
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        protected override string DefaultAccessKey { get { return "ZL"; } }
    }
}

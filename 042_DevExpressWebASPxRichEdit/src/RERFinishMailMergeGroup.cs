/*
 * Specializes RERGroup for the mail merge Finish group. The parameterless constructor supplies a
 * localized caption, the redeclared properties forward to the base to carry designer attributes,
 * and the overrides report an image name, no client command and an access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERFinishMailMergeGroup : RERGroup {
        public RERFinishMailMergeGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupFinish)) {
        }
        /// <summary>
        /// A caller-supplied text goes straight to the base without a localizer lookup.
        /// </summary>
        public RERFinishMailMergeGroup(string text)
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
        DefaultValue("Finish"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "MailMerge"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        protected override string DefaultAccessKey { get { return "ZF"; } }
    }
}

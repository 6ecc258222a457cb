/*
 * Specializes RERGroup for table layout alignment. The parameterless constructor supplies a
 * localized caption, the two redeclared properties only forward to the base so that designer
 * defaults can be attached, and the protected overrides hand RERGroup an image name, no client
 * command and an access key.
 */
using System.ComponentModel;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERAlignmentGroup : RERGroup {
        /// <summary>
        /// The localized caption is fetched once, when the group is constructed.
        /// </summary>
        public RERAlignmentGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupTableToolsLayoutAlignment)) {
        }
        public RERAlignmentGroup(string text)
            : base(text) {
        }
        [DefaultValue(false)]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [DefaultValue("Alignment")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "AlignMiddleCenter"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        protected override string DefaultAccessKey { get { return "ZA"; } }
    }
}

/*
 * Specializes RERGroup for the mail merge view, giving it a localized caption, pass-through
 * properties for designer attributes, and overrides that supply an image name, no client command
 * and an access key.
 */
using System.ComponentModel;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERMailMergeViewGroup : RERGroup {
        public RERMailMergeViewGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupMailMergeView)) {
        }
        public RERMailMergeViewGroup(string text)
            : base(text) {
        }
        [
        DefaultValue(false),
        Description("")]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        /// <summary>
        /// The default text literal is the same as RERViewGroup's.
        /// </summary>
        [
        DefaultValue("View"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "ToggleFieldCodes"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        /// <summary>
        /// RERMergeGroup returns the same access key.
        /// </summary>
        protected override string DefaultAccessKey { get { return "ZM"; } }
    }
}

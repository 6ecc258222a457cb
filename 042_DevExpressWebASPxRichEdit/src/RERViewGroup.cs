/*
 * Specializes RERGroup for the View group. The parameterless constructor fetches a localized
 * caption, the redeclared properties forward to the base to carry designer attributes, and the
 * overrides supply an image name, no client command and an access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERViewGroup : RERGroup {
        public RERViewGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupView)) {
        }
        /// <summary>
        /// A supplied caption reaches the base without any localizer lookup.
        /// </summary>
        public RERViewGroup(string text) : base(text) {
        }
        [
        DefaultValue(false),
        Description("")]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        /// <summary>
        /// The default text is the same as RERMailMergeViewGroup's.
        /// </summary>
        [
        DefaultValue("View"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "FullScreen"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        protected override string DefaultAccessKey { get { return "ZV"; } }
    }
}

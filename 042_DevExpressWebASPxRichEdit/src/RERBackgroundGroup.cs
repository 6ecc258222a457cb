/*
 * Specializes RERGroup for page background and passes a localized caption plus an explicit false
 * flag to the base. The properties forward to RERGroup only to carry designer attributes, and the
 * overrides supply the image, command and access key that RERGroup reads.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERBackgroundGroup : RERGroup {
        public RERBackgroundGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupPageBackground)) {
        }
        public RERBackgroundGroup(string text)
            : base(text, false) {
        }
        [
        DefaultValue(false),
        Description("")]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [
        DefaultValue("Background"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "PageColor"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        protected override string DefaultAccessKey { get { return "ZB"; } }
    }
}

/*
 * Specializes RERGroup for captions and takes the default caption from RichEditExtensionsLocalizer
 * instead of ASPxRichEditLocalizer. The properties forward to RERGroup to carry designer
 * attributes, and the overrides supply an image name, no client command and an access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.XtraRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERCaptionsGroup : RERGroup {
        public RERCaptionsGroup()
            : this(RichEditExtensionsLocalizer.GetString(RichEditExtensionsStringId.GroupCaptions)) {
        }
        public RERCaptionsGroup(string text)
            : base(text) {
        }
        /// <summary>
        /// Both accessors forward to RERGroup, so this redeclaration adds only the attributes and
        /// stores no state of its own.
        /// </summary>
        [
        DefaultValue(false),
        Description("")]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [
        DefaultValue("Captions"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "InsertCaption"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        protected override string DefaultAccessKey { get { return "CA"; } }
    }
}

/*
 * Specializes RERGroup for page setup. The base receives the caption together with a true flag,
 * the launcher's designer default is true, the command is ShowPageSetupForm, and separate access
 * keys are supplied for the group and for its dialog launcher.
 */
using System.ComponentModel;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERPageSetupGroup : RERGroup {
        public RERPageSetupGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupPageSetup)) {
        }
        /// <summary>
        /// The true passed to the base is the same value as DefaultValue(true) on
        /// ShowDialogBoxLauncher.
        /// </summary>
        public RERPageSetupGroup(string text)
            : base(text, true) {
        }
        [
        DefaultValue(true),
        Description("")]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [
        DefaultValue("Page Setup"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "PaperSize"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.ShowPageSetupForm; } }
        protected override string DefaultDialogLauncherAccessKey { get { return "SP"; } }
        protected override string DefaultAccessKey { get { return "ZS"; } }
    }
}

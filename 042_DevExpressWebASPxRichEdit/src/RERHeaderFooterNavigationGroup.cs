/*
 * Specializes RERGroup for header and footer navigation. It has a localized caption, forwarding
 * properties that only add designer defaults, and overrides that give RERGroup an image name, no
 * client command and an access key.
 */
using System.ComponentModel;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERHeaderFooterNavigationGroup : RERGroup {
        public RERHeaderFooterNavigationGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupHeaderFooterToolsDesignNavigation)) {
        }
        public RERHeaderFooterNavigationGroup(string text)
            : base(text) {
        }
        [DefaultValue(false)]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        /// <summary>
        /// Designers compare against this literal, so a localized caption that differs from it is
        /// treated as a changed value and persisted.
        /// </summary>
        [DefaultValue("Navigation")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "GoToHeader"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        protected override string DefaultAccessKey { get { return "ZN"; } }
    }
}

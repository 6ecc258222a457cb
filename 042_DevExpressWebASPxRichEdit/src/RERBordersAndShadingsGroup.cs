/*
 * Specializes RERGroup for table borders and shadings. Unlike most groups here, it declares true
 * as the designer default for its dialog launcher, names ShowBorderShadingForm as its command and
 * supplies a separate launcher access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERBordersAndShadingsGroup : RERGroup {
        public RERBordersAndShadingsGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupTableToolsDesignBordersAndShadings)) {
        }
        public RERBordersAndShadingsGroup(string text)
            : base(text, true) {
        }
        [DefaultValue(true)]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [DefaultValue("Border & Shadings")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "BordersOutside"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.ShowBorderShadingForm; } }
        protected override string DefaultDialogLauncherAccessKey { get { return "O"; } }
        /// <summary>
        /// RERBackgroundGroup returns the same access key.
        /// </summary>
        protected override string DefaultAccessKey { get { return "ZB"; } }
    }
}

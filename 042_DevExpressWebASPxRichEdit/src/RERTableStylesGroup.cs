/*
 * Specializes RERGroup for table styles. The parameterless constructor supplies a localized
 * caption, the properties forward to the base to attach designer defaults, and the overrides hand
 * RERGroup an image name, no client command and an access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERTableStylesGroup : RERGroup {
        /// <summary>
        /// The caption is looked up once, at construction time.
        /// </summary>
        public RERTableStylesGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupTableToolsDesignTableStyles)) {
        }
        public RERTableStylesGroup(string text)
            : base(text) {
        }
        [DefaultValue(false)]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [DefaultValue("Table Styles")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "ModifyTableStyle"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        /// <summary>
        /// RERPageSetupGroup, RERShowGroup and RERSymbolsGroup share this key.
        /// </summary>
        protected override string DefaultAccessKey { get { return "ZS"; } }
    }
}

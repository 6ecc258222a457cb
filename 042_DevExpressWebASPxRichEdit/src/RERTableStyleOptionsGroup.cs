/*
 * Specializes RERGroup for table style options. It uses a localized default caption and
 * pass-through properties for designer defaults, and it overrides the image name, client command
 * (None) and access key that the base reads.
 */
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERTableStyleOptionsGroup : RERGroup {
        public RERTableStyleOptionsGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupTableToolsDesignTableStyleOptions)) {
        }
        public RERTableStyleOptionsGroup(string text)
            : base(text) {
        }
        [DefaultValue(false)]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        /// <summary>
        /// Designers compare against this literal whichever caption the localizer produced.
        /// </summary>
        [DefaultValue("Table Style Options")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        /// <summary>
        /// This is the same image name as RERTableGroup's.
        /// </summary>
        protected override string DefaultImage { get { return "TableProperties"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        /// <summary>
        /// RERHeaderFooterOptionsGroup returns the same access key.
        /// </summary>
        protected override string DefaultAccessKey { get { return "ZO"; } }
    }
}

/*
 * Specializes RERGroup for merging table cells. It uses a localized default caption and
 * pass-through properties that attach designer defaults, and its overrides give the base an image
 * name, no client command and an access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERMergeGroup : RERGroup {
        public RERMergeGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupTableToolsLayoutMerge)) {
        }
        public RERMergeGroup(string text)
            : base(text) {
        }
        /// <summary>
        /// DefaultValue(false) marks a false launcher setting as unchanged, so only true is
        /// persisted.
        /// </summary>
        [DefaultValue(false)]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [DefaultValue("Merge")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "MergeTableCells"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        protected override string DefaultAccessKey { get { return "ZM"; } }
    }
}

using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    /// <summary>
    /// Rows and columns group; its launcher opens the insert cells form.
    /// </summary>
    public class RERRowAndColumnsGroup : RERGroup {
        public RERRowAndColumnsGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupTableToolsLayoutRowsAndColumns)) {
        }
        public RERRowAndColumnsGroup(string text)
            : base(text) {
            // This sets the launcher to true, matching the designer default, so a false value set
            // in markup is persisted.
            ShowDialogBoxLauncher = true;
        }
        /// <summary>
        /// The default of true matches the true value set in the constructor.
        /// </summary>
        [DefaultValue(true)]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [DefaultValue("Rows & Columns")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "InsertTableRowsBelow"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.ShowInsertTableCellsForm; } }
        /// <summary>
        /// The launcher's access key is one letter.
        /// </summary>
        protected override string DefaultDialogLauncherAccessKey { get { return "I"; } }
        protected override string DefaultAccessKey { get { return "ZR"; } }
    }
}

using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    /// <summary>
    /// Cell size group; its launcher opens the table properties form.
    /// </summary>
    public class RERCellSizeGroup : RERGroup {
        public RERCellSizeGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupTableToolsLayoutCellSize)) {
        }
        public RERCellSizeGroup(string text)
            : base(text) {
            // This sets the launcher to true, matching the designer default, so a false
            // value set in markup is persisted.
            ShowDialogBoxLauncher = true;
        }
        /// <summary>
        /// The default of true matches the state set in the constructor.
        /// </summary>
        [DefaultValue(true)]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [DefaultValue("Cell Size")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "TableAutoFitContents"; } }
        /// <summary>
        /// There is no launcher key override here, so the launcher uses the base class key.
        /// </summary>
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.ShowTablePropertiesForm; } }
        protected override string DefaultAccessKey { get { return "ZC"; } }
    }
}

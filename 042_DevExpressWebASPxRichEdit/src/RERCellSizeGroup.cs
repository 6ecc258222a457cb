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
            // This sets the launcher to true, while the designer default is false, so a false
            // value set in markup is not persisted.
            ShowDialogBoxLauncher = true;
        }
        /// <summary>
        /// The default of false does not match the state set in the constructor.
        /// </summary>
        [DefaultValue(false)]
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

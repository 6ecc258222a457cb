/*
 * Specializes RERGroup for table layout, with a localized default caption, pass-through properties
 * that carry designer defaults, and overrides supplying an image name, no client command and an
 * access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERTableGroup : RERGroup {
        public RERTableGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupTableToolsLayoutTable)) {
        }
        public RERTableGroup(string text)
            : base(text) {
        }
        /// <summary>
        /// Only the attribute is added; the value lives in RERGroup.
        /// </summary>
        [DefaultValue(false)]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [DefaultValue("Table")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        /// <summary>
        /// RERTableStyleOptionsGroup returns the same image name.
        /// </summary>
        protected override string DefaultImage { get { return "TableProperties"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        protected override string DefaultAccessKey { get { return "ZT"; } }
    }
}

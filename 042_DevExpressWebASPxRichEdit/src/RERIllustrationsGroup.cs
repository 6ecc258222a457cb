/*
 * Specializes RERGroup for illustrations. The parameterless constructor resolves a localized
 * caption, the redeclared properties only pass through to the base to attach designer attributes,
 * and the overrides give RERGroup an image name, no client command and an access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERIllustrationsGroup : RERGroup {
        public RERIllustrationsGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupIllustrations)) {
        }
        public RERIllustrationsGroup(string text)
            : base(text) {
        }
        [
        DefaultValue(false),
        Description("")]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [
        DefaultValue("Illustrations"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "InsertImage"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        /// <summary>
        /// RERInsertFieldsGroup returns this same access key.
        /// </summary>
        protected override string DefaultAccessKey { get { return "ZI"; } }
    }
}

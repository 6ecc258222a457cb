/*
 * Specializes RERGroup for the current record group. It has a localized default caption, property
 * redeclarations that only add designer attributes, and overrides that give RERGroup an image
 * name, no client command and an access key.
 */
using System.ComponentModel;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERCurrentRecordGroup : RERGroup {
        public RERCurrentRecordGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupCurrentRecord)) {
        }
        public RERCurrentRecordGroup(string text)
            : base(text) {
        }
        [
        DefaultValue(false),
        Description("")]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        /// <summary>
        /// Designers and serializers compare Text against this literal, not against whatever
        /// caption the localizer returned.
        /// </summary>
        [
        DefaultValue("Current Record"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "UpdateField"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        protected override string DefaultAccessKey { get { return "ZP"; } }
    }
}

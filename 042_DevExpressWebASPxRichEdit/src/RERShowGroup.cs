/*
 * Specializes RERGroup for the Show group, pairing a localized caption with properties that
 * forward to the base to hold designer attributes, and overriding the image name, client command
 * (None) and access key.
 */
using System.ComponentModel;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERShowGroup : RERGroup {
        public RERShowGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupShow)) {
        }
        /// <summary>
        /// Text given here goes to the base unchanged, skipping the localizer.
        /// </summary>
        public RERShowGroup(string text)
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
        DefaultValue("Show"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "RulerHorizontal"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        /// <summary>
        /// RERPageSetupGroup, RERSymbolsGroup and RERTableStylesGroup return the same access key.
        /// </summary>
        protected override string DefaultAccessKey { get { return "ZS"; } }
    }
}

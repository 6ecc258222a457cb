/*
 * Specializes RERGroup for symbols. The parameterless constructor fetches a localized caption, the
 * redeclared properties pass through to the base to carry designer attributes, and the overrides
 * give RERGroup an image name, no client command and an access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
using System.ComponentModel;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERSymbolsGroup : RERGroup {
        public RERSymbolsGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupSymbols)) {
        }
        public RERSymbolsGroup(string text)
            : base(text) {
        }
        /// <summary>
        /// The getter and setter hold no state, so the base property remains the single store.
        /// </summary>
        [
        DefaultValue(false),
        Description("")]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [
        DefaultValue("Symbols"),
        Description("")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "Symbol"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        /// <summary>
        /// RERShowGroup, RERPageSetupGroup and RERTableStylesGroup return the same key.
        /// </summary>
        protected override string DefaultAccessKey { get { return "ZS"; } }
    }
}

/*
 * Specializes RERGroup for header and footer options, pairing a localized default caption with
 * forwarding properties that exist to hold designer attributes. The overrides supply an image
 * name, no client command and an access key.
 */
using System.ComponentModel;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERHeaderFooterOptionsGroup : RERGroup {
        public RERHeaderFooterOptionsGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupHeaderFooterToolsDesignOptions)) {
        }
        public RERHeaderFooterOptionsGroup(string text)
            : base(text) {
        }
        /// <summary>
        /// Both accessors forward to RERGroup, so the redeclaration stores nothing of its own.
        /// </summary>
        [DefaultValue(false)]
        public bool ShowDialogBoxLauncher {
            get { return base.ShowDialogBoxLauncher; }
            set { base.ShowDialogBoxLauncher = value; }
        }
        [DefaultValue("Options")]
        public string Text {
            get { return base.Text; }
            set { base.Text = value; }
        }
        protected override string DefaultImage { get { return "DifferentFirstPage"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        /// <summary>
        /// RERTableStyleOptionsGroup returns the same access key.
        /// </summary>
        protected override string DefaultAccessKey { get { return "ZO"; } }
    }
}

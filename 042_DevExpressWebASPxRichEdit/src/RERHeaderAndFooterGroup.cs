/*
 * Specializes RERGroup for headers and footers, supplying a localized caption, an image name, no
 * client command and an access key.
 */
using System.Text;
using DevExpress.Web.ASPxRichEdit.Internal;
using DevExpress.Web.ASPxRichEdit.Localization;
namespace DevExpress.Web.ASPxRichEdit {
    public class RERHeaderAndFooterGroup : RERGroup {
        public RERHeaderAndFooterGroup() : this(ASPxRichEditLocalizer.GetString(ASPxRichEditStringId.GroupHeaderFooter)) {
        }
        /// <summary>
        /// No properties are redeclared, so ShowDialogBoxLauncher and Text keep the attributes
        /// RERGroup gives them.
        /// </summary>
        public RERHeaderAndFooterGroup(string text)
            : base(text) {
        }
        protected override string DefaultImage { get { return "Header"; } }
        protected override RichEditClientCommand Command { get { return RichEditClientCommand.None; } }
        protected override string DefaultAccessKey { get { return "ZH"; } }
    }
}

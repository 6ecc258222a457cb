/*
 * Shows a list editor's display value as an optional icon followed by optional text.
 * CreateControlHierarchy adds the icon only when ImageProperties is not empty and the text literal
 * only when Text is not "", and it leaves the unused property null. PrepareControlHierarchy fills
 * in only the controls that were created, which is why it checks both for null.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapListEditDisplayControl : ListEditDisplayControl {
        protected WebControl IconControl { get; private set;}
        protected LiteralControl TextControl { get; private set; }
        protected override void CreateControlHierarchy() {
            if(!ImageProperties.IsEmpty) {
                IconControl = BootstrapRenderUtils.CreateIconControl();
                Controls.Add(IconControl);
            }
            if(Text != "") {
                TextControl = RenderUtils.CreateLiteralControl();
                Controls.Add(TextControl);
            }
        }
        protected override void PrepareControlHierarchy() {
            if(IconControl != null) BootstrapRenderUtils.PrepareIconControl(IconControl, ImageProperties.Url, false, DesignMode);
            if(TextControl != null) {
                // A leading space separates the text from the icon. For example, an icon with Text
                // "Apple" renders the literal as " Apple", while the same text without an icon
                // renders as "Apple".
                if(IconControl != null) TextControl.Text = " " + Text;
                else TextControl.Text = Text;
            }
        }
    }
}

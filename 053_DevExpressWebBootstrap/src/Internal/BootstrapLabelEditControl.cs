/*
 * Prepares the label without calling the base: the inner label takes the editor's id, its
 * visibility follows the editor, and the text element is hidden when Text is null or empty.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal
{
	internal class BootstrapLabelEditControl : LabelEditControl
	{
		public BootstrapLabelEditControl(BootstrapLabel label) : base(label) { }
		protected override void PrepareControlHierarchy() {
			// An explicit id attribute on the editor is used before its ClientID.
			Label.Attributes["id"] = Edit.Attributes["id"] ?? Edit.ClientID;
			RenderUtils.SetVisibility(Label, Edit.IsClientVisible(), true);

			TextControl.Text = Text;
			TextControl.Visible = !string.IsNullOrEmpty(Text);
		}
	}
}

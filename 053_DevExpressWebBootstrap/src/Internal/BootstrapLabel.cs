/*
 * Label for the Bootstrap controls: it registers Bootstrap CSS instead of the base stylesheets,
 * renders through a Bootstrap edit control and asks for no caption cell.
 */
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap;

namespace DevExpress.Web.Bootstrap.Internal
{
	[ToolboxItem(false)]
	public class BootstrapLabel : ASPxLabel, ISimpleRenderControl
	{
		public override void RegisterStyleSheets() {
			BootstrapRenderUtils.RegisterSystemCss(Page, DesignMode);
		}

		protected override LabelEditControl CreateMainControl() {
			return new BootstrapLabelEditControl(this);
		}
		protected override bool IsCaptionCellRequired() {
			return false;
		}
	}
}

/*
 * Renders the card view's summary panel through the shared grid summary panel. It replaces the
 * panel and item appearance with styles that carry only the CSS classes configured on the
 * Bootstrap card view. It also marks the root as a Bootstrap panel body with a fixed extra class.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data.Utils;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;
namespace DevExpress.Web.Bootstrap.Internal {
	public class BSCardViewSummaryPanel : GridHtmlSummaryPanel {
		public BSCardViewSummaryPanel(BootstrapCardViewRenderHelper renderHelper)
			: base(renderHelper) {
		}
		public new BootstrapCardViewRenderHelper RenderHelper {
			get { return (BootstrapCardViewRenderHelper)base.RenderHelper; }
		}
		public new BootstrapCardView Grid {
			get { return (BootstrapCardView)base.Grid; }
		}
		protected override AppearanceStyle PanelStyle {
			// A new style object is built on every read, so any change made to the returned object
			// is not kept.
			get { return new GridViewStyleBase() { CssClass = Grid.CssClasses.GetCssClassForRender("SummaryPanel") }; }
		}
		protected override AppearanceStyle ItemStyle {
			get { return new GridViewStyleBase() { CssClass = Grid.CssClasses.GetCssClassForRender("SummaryItem") }; }
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			this.SetRenderElement(BootstrapRenderElement.PanelBody);
			RenderUtils.AppendDefaultDXClassName(this, "dxbs-summary-panel");
		}
	}
}

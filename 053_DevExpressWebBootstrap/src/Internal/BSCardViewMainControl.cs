/*
 * Builds the server-side control tree for the Bootstrap card view by filling the body hooks that
 * the shared grid main control calls in order: top, content, then bottom. The top area holds the
 * top pager, search panel and header panel, and the bottom area holds the summary panel and bottom
 * pager. Each area is grouped in its own container only when one of its elements is enabled. The
 * class also supplies the card-view toolbar, an edit form popup for the row being edited and a
 * header filter popup with card-view toggle names.
 */
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Web;
using DevExpress.Web.Rendering;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Bootstrap.Rendering;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BSCardViewMainControl : BSGridMainControl {
		public BSCardViewMainControl(BootstrapCardViewRenderHelper renderHelper)
			: base(renderHelper) {
		}

		protected BootstrapCardView Grid {
			get { return (BootstrapCardView)base.Grid; }
		}
		protected BootstrapCardViewRenderHelper RenderHelper {
			get { return (BootstrapCardViewRenderHelper)base.RenderHelper; }
		}

		protected override void CreateTopBodyPanels(Control parent) {
			if(!NeedCreatePanelBodyTop()) {
				return;
			}
			// When any top element is enabled, a BodyTop container is added to PanelControl and
			// replaces parent, so the pager, search and header panels below are placed inside it
			// rather than directly in the panel.
			if(RenderHelper.RequireRenderTopPagerControl || Grid.SettingsSearchPanel.Visible || Grid.Settings.ShowHeaderPanel) {
				BSGridPanelsContainer panelsContainerBodyTop = new BSGridPanelsContainer(BSGridPanelsContainerType.BodyTop, Grid.CssClasses);
				PanelControl.Controls.Add(panelsContainerBodyTop);
				parent = panelsContainerBodyTop;
			}
			if(RenderHelper.RequireRenderTopPagerControl)
				parent.Controls.Add(new BSGridPagerPanel(RenderHelper, GridViewPagerBarPosition.Top));
			// The search panel gets its own inner PanelBody div only when the pager or header
			// panel shares the container; if it is the only top element, it is added straight into
			// the container.
			if(Grid.SettingsSearchPanel.Visible)
				GetInnerPanelBodyWrapper(parent, RenderHelper.RequireRenderTopPagerControl || Grid.Settings.ShowHeaderPanel).Controls.Add(new BSCardViewSearchPanel(RenderHelper));
			if(Grid.Settings.ShowHeaderPanel)
				CreateHeaderPanel(parent);
		}

		protected override void CreateContentBodyPanels(Control parent) {
			// The card content always goes directly into the panel passed in, between the top and
			// bottom areas.
			BSCardViewContent contentElement = new BSCardViewContent(RenderHelper);
			parent.Controls.Add(contentElement);
		}

		protected override void CreateBottomBodyPanels(Control parent) {
			if(!NeedCreatePanelBodyBottom()) {
				return;
			}
			// Inside the BodyBottom container the summary panel is added before the bottom pager,
			// which is the reverse of the top area, where the pager comes first.
			if(RenderHelper.RequireRenderBottomPagerControl || Grid.Settings.ShowSummaryPanel) {
				BSGridPanelsContainer panelsContainerBodyBottom = new BSGridPanelsContainer(BSGridPanelsContainerType.BodyBottom, Grid.CssClasses);
				PanelControl.Controls.Add(panelsContainerBodyBottom);
				parent = panelsContainerBodyBottom;
			}
			if(Grid.Settings.ShowSummaryPanel)
				CreateSummaryPanel(parent);
			if(RenderHelper.RequireRenderBottomPagerControl)
				parent.Controls.Add(new BSGridPagerPanel(RenderHelper, GridViewPagerBarPosition.Bottom));
		}

		protected override void CreateToolbarControl(Control parent, GridToolbarPosition position) {
			BSCardViewToolbarPanel toolbarControl = new BSCardViewToolbarPanel((BootstrapCardViewToolbarHelper)Grid.ToolbarHelper, position);
			parent.Controls.Add(toolbarControl);
		}
		protected override BSGridEditFormPopup CreateEditFormPopup() {
			// The popup is bound to the visible index of the row currently being edited, taken
			// from the grid's data proxy.
			return new BSCardViewEditFormPopup(Grid, Grid.DataProxy.EditingRowVisibleIndex);
		}
		protected override BSGridHeaderFilterPopup CreateHeaderFilterControlPopup() {
			BSGridHeaderFilterPopup control = base.CreateHeaderFilterControlPopup();
			// The base popup is built first and only its footer button toggle format is changed;
			// {0} is a format placeholder.
			control.FooterButtonsDataToggleFormat = "cardview-filter-{0}";
			return control;
		}

		protected virtual void CreateHeaderPanel(Control parent) {
			BSCardViewHeaderPanel headerPanel = new BSCardViewHeaderPanel(RenderHelper);
			parent.Controls.Add(headerPanel);
		}
		protected virtual void CreateSummaryPanel(Control parent) {
			BSCardViewSummaryPanel summaryPanel = new BSCardViewSummaryPanel(RenderHelper);
			parent.Controls.Add(summaryPanel);
		}

		protected bool NeedCreatePanelBodyTop() {
			return RenderHelper.RequireRenderTopPagerControl || Grid.SettingsSearchPanel.Visible || Grid.Settings.ShowHeaderPanel;
		}
		protected bool NeedCreatePanelBodyBottom() {
			return RenderHelper.RequireRenderBottomPagerControl || Grid.Settings.ShowSummaryPanel;
		}
	}
}

/*
 * Lays out the Bootstrap grid view's main control. Its parts are a top area with pager, search and
 * group panels and an optional adaptive header; the main data table; a bottom area with an
 * adaptive footer and pager; toolbars; and popups. The overridden Create hooks are invoked by the
 * base main control. Each adds children either to the parent it receives or to a new panels
 * container placed in PanelControl. The NeedCreatePanelBody checks return early when no part of an
 * area is enabled.
 */
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;

using DevExpress.Data.Browsing.Design;
using DevExpress.Web.Internal;
using DevExpress.Web.Private;

namespace DevExpress.Web.Bootstrap.Internal {
	public class BSGridViewMainControl : BSGridMainControl {
		public BSGridViewMainControl(BootstrapGridViewRenderHelper renderHelper) : base(renderHelper) { }
		protected BootstrapGridView Grid { get { return (BootstrapGridView)base.Grid; } }
		protected new BootstrapGridViewRenderHelper RenderHelper { get { return (BootstrapGridViewRenderHelper)base.RenderHelper; } }
		protected override void CreateTopBodyPanels(Control parent) {
			if(!NeedCreatePanelBodyTop()) return;
			// The container is created only for the pager, search or group panel; an adaptive
			// header on its own goes into the parent passed in.
			if(RenderHelper.RequireRenderTopPagerControl || Grid.SettingsSearchPanel.Visible || Grid.Settings.ShowGroupPanel) {
				var panelContainer = new BSGridPanelsContainer(BSGridPanelsContainerType.BodyTop, Grid.CssClasses);
				PanelControl.Controls.Add(panelContainer);
				parent = panelContainer;
			}
			if(RenderHelper.RequireRenderTopPagerControl)
				parent.Controls.Add(new BSGridPagerPanel(RenderHelper, GridViewPagerBarPosition.Top));
			// When both panels are visible, they share one div with class "dxbs-sg-wrapped", group
			// panel first. Otherwise each is added on its own, search before group.
			if(Grid.SettingsSearchPanel.Visible && Grid.Settings.ShowGroupPanel) {
				CreateWrappedPanels(GetInnerPanelBodyWrapper(parent, RenderHelper.RequireRenderTopPagerControl), "dxbs-sg-wrapped",
					new BSGridViewGroupPanel(RenderHelper), new BSGridViewSearchPanel(RenderHelper));
			} else {
				if(Grid.SettingsSearchPanel.Visible)
					GetInnerPanelBodyWrapper(parent, RenderHelper.RequireRenderTopPagerControl).Controls.Add(new BSGridViewSearchPanel(RenderHelper));
				if(Grid.Settings.ShowGroupPanel)
					GetInnerPanelBodyWrapper(parent, RenderHelper.RequireRenderTopPagerControl).Controls.Add(new BSGridViewGroupPanel(RenderHelper));
			}
			// The adaptive header panel is added only when column headers are shown and the helper
			// is in hide-data-cells window-limit mode.
			if(Grid.Settings.ShowColumnHeaders && RenderHelper.IsHideDataCellsWindowLimitMode())
				CreateAdaptiveHeaderPanel(parent);
		}

		protected override void CreateContentBodyPanels(Control parent) {
			var mainTable = new BSGridViewTable(Grid.RenderHelper);
			mainTable.ID = "DXMainTable";
			parent.Controls.Add(mainTable);
		}

		protected override void CreateBottomBodyPanels(Control parent) {
			if(!NeedCreatePanelBodyBottom()) return;
			// Only the bottom pager triggers the container. The adaptive footer, when present, is
			// added before the pager.
			if(RenderHelper.RequireRenderBottomPagerControl) {
				var panelContainer = new BSGridPanelsContainer(BSGridPanelsContainerType.BodyBottom, Grid.CssClasses);
				PanelControl.Controls.Add(panelContainer);
				parent = panelContainer;
			}
			if(Grid.Settings.ShowFooter && RenderHelper.IsHideDataCellsWindowLimitMode())
				CreateAdaptiveFooterPanel(parent);
			if(RenderHelper.RequireRenderBottomPagerControl)
				parent.Controls.Add(new BSGridPagerPanel(RenderHelper, GridViewPagerBarPosition.Bottom));
		}
		protected override void CreateToolbarControl(Control parent, GridToolbarPosition position) {
			var panel = new BSGridViewToolbarPanel((BootstrapGridViewToolbarHelper)Grid.ToolbarHelper, position);
			parent.Controls.Add(panel);
		}
		/// <summary>
		/// Base popups come first. Then come the parent rows window when the data has parent rows,
		/// the filter row menu, and the customization dialog together with its filter editors
		/// container.
		/// </summary>
		protected override void CreatePopupControls(Control parent) {
			base.CreatePopupControls(parent);
			if(RenderHelper.DataProxy.HasParentRows)
				parent.Controls.Add(new BSGridViewParentRowsWindow(RenderHelper, RenderHelper.DataProxy));
			if(RenderHelper.RequireRenderFilterRowMenu)
				parent.Controls.Add(new BSGridViewFilterRowMenu(Grid));
			if(RenderHelper.RequireRenderCustomizationDialog) {
				parent.Controls.Add(new BSGridViewCustomizationDialogPopup(RenderHelper));
				parent.Controls.Add(new BSGridViewCustomizationDialogFilterEditorsContainer(RenderHelper));
			}
		}
		protected override BSGridEditFormPopup CreateEditFormPopup() {
			// The popup is bound to the row at the proxy's current editing visible index.
			return new BSGridViewEditFormPopup(Grid, Grid.DataProxy.EditingRowVisibleIndex);
		}
		protected override BSGridHeaderFilterPopup CreateHeaderFilterControlPopup() {
			var result = base.CreateHeaderFilterControlPopup();
			// With a value of apply substituted, the footer buttons' data-toggle would be
			// "gridview-filter-apply".
			result.FooterButtonsDataToggleFormat = "gridview-filter-{0}";
			return result;
		}
		protected void CreateAdaptiveHeaderPanel(Control parent) {
			var panel = new BSGridViewAdaptiveHeaderPanel(RenderHelper);
			panel.ID = "DXAHeaderPanel";
			parent.Controls.Add(panel);
		}
		protected void CreateAdaptiveFooterPanel(Control parent) {
			var panel = new BSGridViewAdaptiveFooterPanel(RenderHelper);
			panel.ID = "DXAFooterPanel";
			parent.Controls.Add(panel);
		}
		/// <summary>
		/// These conditions mirror the branches in CreateTopBodyPanels. If one changes without the
		/// other, the area is either skipped or left empty.
		/// </summary>
		protected bool NeedCreatePanelBodyTop() {
			return RenderHelper.RequireRenderTopPagerControl || Grid.SettingsSearchPanel.Visible || Grid.Settings.ShowGroupPanel ||
				(Grid.Settings.ShowColumnHeaders && RenderHelper.IsHideDataCellsWindowLimitMode());
		}
		/// <summary>
		/// This mirrors CreateBottomBodyPanels: a bottom pager, or a footer shown in window-limit
		/// mode.
		/// </summary>
		protected bool NeedCreatePanelBodyBottom() {
			return RenderHelper.RequireRenderBottomPagerControl
				|| (Grid.Settings.ShowFooter && RenderHelper.IsHideDataCellsWindowLimitMode());
		}
		/// <summary>
		/// A single div is added to the container, and the panels go into it in argument order.
		/// </summary>
		protected virtual void CreateWrappedPanels(Control container, string containerClassName, params BSGridControlBase[] panels) {
			var div = RenderUtils.CreateDiv(containerClassName);
			container.Controls.Add(div);
			foreach(BSGridControlBase panel in panels)
				div.Controls.Add(panel);
		}
	}
}

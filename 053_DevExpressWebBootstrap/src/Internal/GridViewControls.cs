/*
 * Builds the Bootstrap-rendered parts of a grid view: a popup that lists the parent group rows of
 * the current page, a pager bar, a status bar with batch-edit buttons and a loading-panel slot,
 * and a toolbar panel that copies grid toolbar items into toolbar controls. Each control gets a
 * render or toolbar helper in its constructor and reads grid state through it. Child controls are
 * created in CreateControlHierarchy or CreateChildControls and then styled in
 * PrepareControlHierarchy, which uses the controls made earlier, so creation has to run first. The
 * toolbar panel walks the item tree recursively, copying each level and registering each item's
 * command.
 */
using System.Collections.Generic;
using System.Linq;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.Bootstrap.Internal;
using DevExpress.Web.Data;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
    [System.ComponentModel.ToolboxItem(false)]
    public class BSGridViewParentRowsWindow : BootstrapPopupControl {
        /// <summary>
        /// Source of the parent row indices, their group levels and whether each group fits on the
        /// current page.
        /// </summary>
        private WebDataProxy dataProxy;
        public BSGridViewParentRowsWindow(BootstrapGridViewRenderHelper renderHelper, WebDataProxy dataProxy) {
            RenderHelper = renderHelper;
            this.dataProxy = dataProxy;
            // The window starts hidden, has no header, no view state, and slides in above its
            // target.
            EnableViewState = false;
            ShowOnPageLoad = false;
            ShowHeader = false;
            PopupVerticalAlign = PopupVerticalAlign.Above;
            PopupHorizontalOffset = -1;
            PopupAnimationType = AnimationType.Slide;
        }
        protected BootstrapGridViewRenderHelper RenderHelper { get; private set; }
        protected BootstrapGridView Grid { get { return RenderHelper.Grid; } }
        protected WebControl ListControl { get; private set; }
        protected WebDataProxy DataProxy { get { return this.dataProxy; } }
        protected override void CreateControlHierarchy() {
            // A fixed ID is assigned on every build, so the window always renders under the same
            // ID.
            ID = "DXparentrowswindow";
            base.CreateControlHierarchy();
            CreateListControl();
            // Called after the list is added, so the recursive pass also covers the newly built
            // list and its items.
            EnsureChildControlsRecursive(this, false);
        }
        protected void CreateListControl() {
            ListControl = RenderUtils.CreateList(ListType.UnorderedList);
            BootstrapRenderUtils.SetRenderElement(ListControl, BootstrapRenderElement.ListUnstyled);
            // Holds the most recent list item. In the non-merged branch each later parent row is
            // nested inside it, so rows at levels 0, 1 and 2 become ul > li > ul > li > ul > li.
            WebControl parentItemRow = null;
            List<int> parentRows = DataProxy.GetParentRows();
            foreach (int parentRow in parentRows) {
                // With merged groups every parent row is a sibling item in the top list, and its
                // text is built from all grouped columns at once.
                if (Grid.HasMergedGroups) {
                    parentItemRow = RenderUtils.CreateListItem();
                    ListControl.Controls.Add(parentItemRow);
                    string text = RenderHelper.TextBuilder.GetMergedGroupRowText(Grid.ColumnHelper.GroupedColumns.ToArray(), parentRow);
                    parentItemRow.Controls.Add(new LiteralControl(text));
                } else {
                    int parentRowLevel = DataProxy.GetRowLevel(parentRow);
                    // The row level indexes the sorted columns, so a level-0 group row takes its
                    // caption from the first sorted column.
                    GridViewDataColumn column = Grid.SortedColumns[parentRowLevel] as GridViewDataColumn;
                    string text = RenderHelper.TextBuilder.GetGroupRowText(column, parentRow);
                    // The "continued on next page" suffix is added only when the group does not
                    // fit on the page and endless paging is off.
                    if (!DataProxy.IsGroupRowFitOnPage(parentRow) && !RenderHelper.UseEndlessPaging)
                        text += " " + Grid.SettingsText.GetGroupContinuedOnNextPage();
                    if (parentItemRow == null) {
                        parentItemRow = RenderUtils.CreateListItem();
                        ListControl.Controls.Add(parentItemRow);
                    } else {
                        var nextRow = RenderUtils.CreateList(ListType.UnorderedList);
                        BootstrapRenderUtils.SetRenderElement(nextRow, BootstrapRenderElement.ListUnstyled);
                        parentItemRow.Controls.Add(nextRow);
                        parentItemRow = RenderUtils.CreateListItem();
                        nextRow.Controls.Add(parentItemRow);
                    }
                    parentItemRow.Controls.Add(new LiteralControl(text));
                }
            }
            Controls.Add(ListControl);
        }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            // Relies on ListControl having been created by CreateListControl during hierarchy
            // creation.
            RenderUtils.AppendDefaultDXClassName(ListControl, "dxbs-parent-rows-list");
        }
    }
    public class BSGridPagerPanel : BSGridControlBase {
        public BSGridPagerPanel(GridRenderHelper renderHelper, GridViewPagerBarPosition position)
            : base(renderHelper) {
            Position = position;
        }
        protected GridViewPagerBarPosition Position { get; private set; }
        /// <summary>
        /// Top and bottom bars get different IDs, so both pagers can exist in one grid.
        /// </summary>
        protected string PagerID {
            get { return Position == GridViewPagerBarPosition.Top ? "DXPagerTop" : "DXPagerBottom"; }
        }
        protected BootstrapPager Pager { get; private set; }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            // Pager stays null when a pager template replaced it, or when the created control is
            // not a BootstrapPager.
            if (Pager != null) {
                BootstrapRenderUtils.SetClearFix(Pager);
            // Despite its indentation, this check sits inside the Pager null check, so the classes
            // are copied only when a pager exists.
            if (CssClassesPager != null)
                Pager.CssClasses.Assign(CssClassesPager);
            }
        }
        protected override void CreateChildControls() {
            // A pager bar template takes precedence; the built-in pager is created only when no
            // template was added.
            if(!RenderHelper.AddPagerBarTemplateControl(this, Position, PagerID)) {
                Pager = Grid.CreatePagerControl(PagerID) as BootstrapPager;
                Controls.Add(Pager);
            }
        }
    }
    public class BSGridStatusBar : ASPxInternalWebControl {
        public BSGridStatusBar(GridRenderHelper renderHelper) {
            RenderHelper = renderHelper;
        }
        protected ASPxGridBase Grid { get { return RenderHelper.Grid; } }
        protected GridRenderHelper RenderHelper { get; private set; }
        protected WebControl LoadingContainer { get; private set; }
        protected override void CreateControlHierarchy() {
            // Command buttons appear only when no status bar template was added and batch editing
            // is allowed.
            if(!RenderHelper.AddStatusBarTemplateControl(this) && RenderHelper.AllowBatchEditing) {
                CreateCommandItems();
            }
            // The loading container is added whether or not a template was used, and is found
            // through its fixed ID.
            if(Grid.SettingsLoadingPanel.Mode == GridViewLoadingPanelMode.ShowOnStatusBar) {
                LoadingContainer = RenderUtils.CreateDiv();
                LoadingContainer.ID = "DXLPContainer";
                Controls.Add(LoadingContainer);
            }
        }
        protected virtual void CreateCommandItems() {
            foreach(var commandItemType in GetAllowedCommandItems()) {
                // Each button is requested with index -1 and the flag false; types for which the
                // helper returns null are skipped.
                var commandItem = RenderHelper.CreateCommandButtonControl(commandItemType, -1, false);
                if(commandItem != null)
                    Controls.Add(commandItem);
            }
        }
        /// <summary>
        /// The list order, Update then Cancel, is the order the buttons are added.
        /// </summary>
        protected List<GridCommandButtonType> GetAllowedCommandItems() {
            return new List<GridCommandButtonType> {
                GridCommandButtonType.Update,
                GridCommandButtonType.Cancel,
            };
        }
        protected override void PrepareControlHierarchy() {
            // Renders the bar as a panel footer.
            BootstrapRenderUtils.SetRenderElement(this, BootstrapRenderElement.PanelFooter);
            if (LoadingContainer != null)
                RenderUtils.AppendDefaultDXClassName(LoadingContainer, "dxbs-loading");
            // Role and label attributes are written only when the grid uses
            // accessibility-compliant rendering.
            if (Grid.IsAccessibilityCompliantRender()) {
                RenderUtils.SetStringAttribute(this, "role", "application");
                RenderUtils.SetStringAttribute(this, "aria-label", AccessibilityUtils.GridStatusBarDescriptionText);
            }
        }
        /// <summary>
        /// Together with TagKey, this makes the bar render its own div wrapper around the child
        /// controls.
        /// </summary>
        protected override bool HasRootTag() {
            return true;
        }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
    }
    public class BSGridViewToolbarPanel  : BSGridToolbarPanel {
        public BSGridViewToolbarPanel(BootstrapGridViewToolbarHelper toolbarHelper, GridToolbarPosition position)
            : base(toolbarHelper, position) {
        }
        /// <summary>
        /// The cast holds because the constructor accepts only a BootstrapGridViewToolbarHelper and
        /// passes it to the base.
        /// </summary>
        protected BootstrapGridViewToolbarHelper ToolbarHelper { get { return (BootstrapGridViewToolbarHelper)base.ToolbarHelper; } }
        /// <summary>
        /// The base builds the toolbar control; this override adds the grid toolbar's CSS class and
        /// copies its item tree. The casts require the toolbar to be a BootstrapGridViewToolbar.
        /// </summary>
        protected override BSGridToolbar CreateToolbar(GridToolbar toolbar) {
            var result = base.CreateToolbar(toolbar);
            result.CssClasses.Control = ((BootstrapGridViewToolbar)toolbar).CssClass;
            AssignItems(result, result.Items, ((BootstrapGridViewToolbar)toolbar).Items);
            return result;
        }
        /// <summary>
        /// Top-level items also copy SettingsBootstrap, then recurse into their subitems through
        /// the menu-item overload below.
        /// </summary>
        private void AssignItems(BSGridToolbar control, BootstrapToolbarItemCollection controlItems, BootstrapGridViewToolbarItemCollection gridItems) {
            foreach (BootstrapGridViewToolbarItem item in gridItems) {
                var controlItem = controlItems.Add();
                AssignItemProperties(control, controlItem, item);
                controlItem.SettingsBootstrap.Assign(item.SettingsBootstrap);
                AssignItems(control, controlItem.Items, item.Items);
            }
        }
        /// <summary>
        /// Menu items copy the shared properties only and recurse until a level has no items.
        /// </summary>
        private void AssignItems(BSGridToolbar control, BootstrapToolbarMenuItemCollection controlItems, BootstrapGridViewToolbarMenuItemCollection gridItems) {
            foreach(BootstrapGridViewToolbarMenuItem item in gridItems) {
                var controlItem = controlItems.Add();
                AssignItemProperties(control, controlItem, item);
                AssignItems(control, controlItem.Items, item.Items);
            }
        }
        /// <summary>
        /// Copies each shared property from the grid item onto the control item.
        /// </summary>
        private void AssignItemProperties(BSGridToolbar control, BootstrapToolbarItemBase controlItem, BootstrapGridViewToolbarItemBase gridItem) {
            controlItem.Badge.Assign(gridItem.Badge);
            controlItem.BeginGroup = gridItem.BeginGroup;
            controlItem.Checked = gridItem.Checked;
            controlItem.ClientEnabled = gridItem.ClientEnabled;
            controlItem.ClientVisible = gridItem.ClientVisible;
            controlItem.Image.Assign(gridItem.Image);
            controlItem.ItemStyle.Assign(gridItem.ItemStyle);
            controlItem.DataItem = gridItem.DataItem;
            controlItem.DropDownMode = gridItem.DropDownMode;
            controlItem.Enabled = gridItem.Enabled;
            controlItem.GroupName = gridItem.GroupName;
            controlItem.IconCssClass = gridItem.IconCssClass;
            controlItem.Name = gridItem.Name;
            controlItem.NavigateUrl = gridItem.NavigateUrl;
            controlItem.Selected = gridItem.Selected;
            controlItem.SubMenuTemplate = gridItem.SubMenuTemplate;
            controlItem.Target = gridItem.Target;
            controlItem.Template = gridItem.Template;
            controlItem.Text = gridItem.Text;
            controlItem.TextTemplate = gridItem.TextTemplate;
            controlItem.ToolTip = gridItem.ToolTip;
            controlItem.Visible = gridItem.Visible;
            // Runs after the plain copies, so whatever it sets for the command and display mode is
            // not overwritten by them; the item is then registered with its command on the toolbar
            // control.
            ToolbarHelper.PrepareMenuItem(controlItem, gridItem.Command, gridItem.DisplayMode);
            control.RegisterItemCommand(controlItem, gridItem.Command);
        }
    }
}

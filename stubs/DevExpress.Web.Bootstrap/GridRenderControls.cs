// Stand-in for the outside Bootstrap library's grid render classes that fragment 053 names but lacks (table, rows, cells, group/search/adaptive panels, edit form and its popup, customization-dialog items, header filter popup and containers), written from 053's callers; compiled into 053.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Rendering;

namespace DevExpress.Web.Bootstrap.Internal {
    /// <summary>A cell of a Bootstrap grid table: builds its content, then prepares it right before it renders.</summary>
    public partial class BSGridTableCell : TableCell {
        public BSGridTableCell(GridRenderHelper renderHelper) { RenderHelper = renderHelper; }
        protected GridRenderHelper RenderHelper { get; private set; }
        protected virtual void CreateControlHierarchy() { }
        protected virtual void PrepareControlHierarchy() { }
        protected override void CreateChildControls() { Controls.Clear(); CreateControlHierarchy(); }
        protected override void Render(HtmlTextWriter writer) {
            EnsureChildControls();
            PrepareControlHierarchy();
            base.Render(writer);
        }
        /// <summary>Drops the cell's left or right border where it meets the table's edge.</summary>
        protected void PrepareBorders(bool removeLeftBorder, bool removeRightBorder) {
            if(removeLeftBorder) Style["border-left-width"] = "0";
            if(removeRightBorder) Style["border-right-width"] = "0";
        }
    }
    /// <summary>The indent cell a row puts before its cells for each of its group levels.</summary>
    public class BSGridViewTableIndentCell : BSGridTableCell {
        public BSGridViewTableIndentCell(GridViewRenderHelper renderHelper) : base(renderHelper) { }
        protected override void PrepareControlHierarchy() { RenderUtils.AppendDefaultDXClassName(this, "dxbs-indent"); }
    }
    /// <summary>A row of a Bootstrap grid table (a plain tr): its indent cells, then its content cells; its id comes from RawID.</summary>
    public partial class BSGridViewTableRow : InternalTableRow {
        public BSGridViewTableRow(GridViewRenderHelper renderHelper, int visibleIndex, bool hasGroupFooter) {
            RenderHelper = renderHelper; VisibleIndex = visibleIndex; HasGroupFooter = hasGroupFooter;
        }
        protected GridViewRenderHelper RenderHelper { get; private set; }
        public int VisibleIndex { get; private set; }
        protected bool HasGroupFooter { get; private set; }
        public virtual GridViewRowType RowType { get { return GridViewRowType.Data; } }
        /// <summary>The row's group level (0 outside groups).</summary>
        public int VisualTreeNodeLevel { get { return VisibleIndex >= 0 ? RenderHelper.DataProxy.GetRowLevel(VisibleIndex) : 0; } }
        protected virtual string RawID { get { return "DX" + RowType + "Row" + (VisibleIndex >= 0 ? VisibleIndex.ToString() : string.Empty); } }
        protected virtual void CreateContentCells() { }
        protected virtual TableCell CreateIndentTableCell() { return new BSGridViewTableIndentCell(RenderHelper); }
        protected override void CreateControlHierarchy() {
            for(int i = 0; i < VisualTreeNodeLevel; i++) Cells.Add(CreateIndentTableCell());
            CreateContentCells();
        }
        protected override void PrepareControlHierarchy() { ID = RawID; }
        protected override void CreateChildControls() { Cells.Clear(); CreateControlHierarchy(); }
        protected override void Render(HtmlTextWriter writer) {
            EnsureChildControls();
            PrepareControlHierarchy();
            base.Render(writer);
        }
    }
    /// <summary>A data row: one content cell per visible column, made by the render helper.</summary>
    public class BSGridViewTableDataRow : BSGridViewTableRow {
        public BSGridViewTableDataRow(GridViewRenderHelper renderHelper, int visibleIndex) : base(renderHelper, visibleIndex, false) { }
        protected override void CreateContentCells() { RenderHelper.AddContentCells(this, VisibleIndex); }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            if(RenderHelper.DataProxy.Selection.IsRowSelected(VisibleIndex)) RenderUtils.AppendDefaultDXClassName(this, "dxbs-selected");
        }
    }
    /// <summary>A data cell: the row's value of the column, as text.</summary>
    public class BSGridViewTableDataCell : BSGridTableCell {
        public BSGridViewTableDataCell(GridViewRenderHelper renderHelper, BSGridViewTableDataRow row, GridViewDataColumn column, int visibleIndex, bool removeLeftBorder, bool removeRightBorder)
            : base(renderHelper) {
            Row = row; Column = column; VisibleIndex = visibleIndex; RemoveLeftBorder = removeLeftBorder; RemoveRightBorder = removeRightBorder;
        }
        protected BSGridViewTableDataRow Row { get; private set; }
        protected GridViewDataColumn Column { get; private set; }
        protected int VisibleIndex { get; private set; }
        protected bool RemoveLeftBorder { get; private set; }
        protected bool RemoveRightBorder { get; private set; }
        protected override void CreateControlHierarchy() {
            object value = RenderHelper.DataProxy.GetRowValue(VisibleIndex, Column.FieldName);
            string text = value == null ? string.Empty : Convert.ToString(value, System.Globalization.CultureInfo.CurrentCulture);
            Controls.Add(new LiteralControl(string.IsNullOrEmpty(text) ? "&nbsp;" : HttpUtility.HtmlEncode(text)));
        }
        protected override void PrepareControlHierarchy() { PrepareBorders(RemoveLeftBorder, RemoveRightBorder); }
    }
    /// <summary>A command cell: the command column's buttons for the row (edit, new, delete, select and its custom buttons; update and cancel while the row is edited).</summary>
    public class BSGridViewTableCommandCell : BSGridTableCell {
        public BSGridViewTableCommandCell(GridViewRenderHelper renderHelper, BSGridViewTableDataRow row, GridViewCommandColumn column, int visibleIndex, bool removeLeftBorder, bool removeRightBorder)
            : this(renderHelper, column, visibleIndex, removeLeftBorder, removeRightBorder) { Row = row; }
        public BSGridViewTableCommandCell(GridViewRenderHelper renderHelper, GridViewCommandColumn column, int visibleIndex, bool removeLeftBorder, bool removeRightBorder)
            : base(renderHelper) {
            Column = column; VisibleIndex = visibleIndex; RemoveLeftBorder = removeLeftBorder; RemoveRightBorder = removeRightBorder;
        }
        protected BSGridViewTableDataRow Row { get; private set; }
        protected GridViewCommandColumn Column { get; private set; }
        protected int VisibleIndex { get; private set; }
        protected bool RemoveLeftBorder { get; private set; }
        protected bool RemoveRightBorder { get; private set; }
        protected override void CreateControlHierarchy() {
            if(RenderHelper.DataProxy.IsRowEditing(VisibleIndex)) {
                AddButton(RenderHelper.CreateCommandButtonControl(Column, GridCommandButtonType.UpdateEdit, VisibleIndex, false));
                AddButton(RenderHelper.CreateCommandButtonControl(Column, GridCommandButtonType.CancelEdit, VisibleIndex, false));
                return;
            }
            if(Column.ShowEditButton) AddButton(RenderHelper.CreateCommandButtonControl(Column, GridCommandButtonType.Edit, VisibleIndex, false));
            if(Column.ShowNewButton) AddButton(RenderHelper.CreateCommandButtonControl(Column, GridCommandButtonType.New, VisibleIndex, false));
            if(Column.ShowDeleteButton) AddButton(RenderHelper.CreateCommandButtonControl(Column, GridCommandButtonType.Delete, VisibleIndex, false));
            if(Column.ShowSelectButton) AddButton(RenderHelper.CreateCommandButtonControl(Column, GridCommandButtonType.Select, VisibleIndex, false));
            foreach(GridViewCommandColumnCustomButton button in Column.CustomButtons) {
                if(!button.Visible) continue;
                var args = new ASPxGridCustomCommandButtonEventArgs(button.ID, button.Text, VisibleIndex, false);
                AddButton(new GridCommandColumnButtonControl(args, RenderHelper.Grid, (id, index) => new object[] { "CustomButton", id, index }, false));
            }
        }
        void AddButton(Control button) { if(button != null) Controls.Add(button); }
        protected override void PrepareControlHierarchy() {
            PrepareBorders(RemoveLeftBorder, RemoveRightBorder);
            RenderUtils.AppendDefaultDXClassName(this, "dxbs-cmd-cell");
        }
    }
    /// <summary>The empty cell a band column leaves in a data row.</summary>
    public class BSGridViewTableEmptyBandCell : BSGridTableCell {
        public BSGridViewTableEmptyBandCell(GridViewRenderHelper renderHelper, GridViewColumn column, int visibleIndex, bool removeLeftBorder, bool removeRightBorder) : base(renderHelper) {
            RemoveLeftBorder = removeLeftBorder; RemoveRightBorder = removeRightBorder;
        }
        protected bool RemoveLeftBorder { get; private set; }
        protected bool RemoveRightBorder { get; private set; }
        protected override void PrepareControlHierarchy() { PrepareBorders(RemoveLeftBorder, RemoveRightBorder); }
    }
    /// <summary>The grid's main table: a header row of the visible columns' headers, the page's data rows, and the editing error row.</summary>
    public class BSGridViewTable : Table {
        public BSGridViewTable(GridViewRenderHelper renderHelper) { RenderHelper = renderHelper; }
        protected GridViewRenderHelper RenderHelper { get; private set; }
        protected override void CreateChildControls() {
            Rows.Clear();
            TableHeaderRow header = new TableHeaderRow();
            foreach(GridViewColumn column in RenderHelper.GetVisibleLeafColumns()) {
                TableHeaderCell cell = new TableHeaderCell();
                if(RenderHelper.Grid is BootstrapGridView) cell.Controls.Add(new BSGridViewHeaderContent(column, GridHeaderLocation.Default, true));
                else cell.Text = HttpUtility.HtmlEncode(column.Caption ?? string.Empty);
                header.Cells.Add(cell);
            }
            Rows.Add(header);
            int start = RenderHelper.DataProxy.VisibleStartIndex;
            for(int i = start; i < start + RenderHelper.DataProxy.VisibleRowCountOnPage; i++)
                Rows.Add(new BSGridViewTableDataRow(RenderHelper, i));
            BootstrapGridViewRenderHelper bootstrapHelper = RenderHelper as BootstrapGridViewRenderHelper;
            if(bootstrapHelper != null && RenderHelper.HasEditingError)
                Rows.Add(new BSGridViewTableEditingErrorRow(bootstrapHelper, false));
        }
        protected override void Render(HtmlTextWriter writer) {
            EnsureChildControls();
            RenderUtils.AppendDefaultDXClassName(this, "table");
            base.Render(writer);
        }
    }

    /// <summary>The group panel: the grouped columns' captions, or the hint to drag a column there.</summary>
    public class BSGridViewGroupPanel : BSGridControlBase {
        public BSGridViewGroupPanel(GridViewRenderHelper renderHelper) : base(renderHelper) { }
        protected override bool HasRootTag() { return true; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void CreateControlHierarchy() {
            Controls.Add(RenderUtils.CreateLiteralControl("Drag a column header here to group by that column"));
        }
        protected override void PrepareControlHierarchy() { RenderUtils.AppendDefaultDXClassName(this, "dxbs-group-panel"); }
    }
    /// <summary>The grid view's search panel: its apply and clear buttons are the grid's search panel command buttons.</summary>
    public class BSGridViewSearchPanel : BSGridSearchPanel {
        public BSGridViewSearchPanel(GridRenderHelper renderHelper) : base(renderHelper) { }
        protected override Control CreateApplyButton() {
            if(!CheckApplyButtonRenderRequired()) return null;
            return RenderHelper.CreateCommandButtonControl(GridCommandButtonType.SearchPanelApply, -1, false);
        }
        protected override Control CreateClearButton() {
            if(!CheckClearButtonRenderRequired()) return null;
            return RenderHelper.CreateCommandButtonControl(GridCommandButtonType.SearchPanelClear, -1, false);
        }
    }
    /// <summary>The panel that shows the column headers above the rows when the grid hides its data cells on narrow windows.</summary>
    public class BSGridViewAdaptiveHeaderPanel : BSGridControlBase {
        public BSGridViewAdaptiveHeaderPanel(GridRenderHelper renderHelper) : base(renderHelper) { }
        protected override bool HasRootTag() { return true; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void PrepareControlHierarchy() { RenderUtils.AppendDefaultDXClassName(this, "dxbs-adaptive-header"); }
    }
    /// <summary>The panel that shows the footer below the rows when the grid hides its data cells on narrow windows.</summary>
    public class BSGridViewAdaptiveFooterPanel : BSGridControlBase {
        public BSGridViewAdaptiveFooterPanel(GridRenderHelper renderHelper) : base(renderHelper) { }
        protected override bool HasRootTag() { return true; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void PrepareControlHierarchy() { RenderUtils.AppendDefaultDXClassName(this, "dxbs-adaptive-footer"); }
    }
    /// <summary>The hidden container of the editors a batch edit moves into the cells it edits.</summary>
    public class BSGridBatchEditorsContainer : BSGridControlBase {
        public BSGridBatchEditorsContainer(GridRenderHelper renderHelper) : base(renderHelper) { ID = "DXBEC"; }
        protected override bool HasRootTag() { return true; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void PrepareControlHierarchy() { RenderUtils.SetVisibility(this, false, true); }
    }

    /// <summary>The edit form of a row: the edit form layout's rows, each item a column's caption and the row's value, then the update and cancel buttons.</summary>
    public class BSGridViewEditForm : ASPxInternalWebControl {
        public BSGridViewEditForm(GridRenderHelper renderHelper, int visibleIndex, bool renderUpdateCancelButtons) {
            RenderHelper = renderHelper; VisibleIndex = visibleIndex; RenderUpdateCancelButtons = renderUpdateCancelButtons;
        }
        protected GridRenderHelper RenderHelper { get; private set; }
        protected int VisibleIndex { get; private set; }
        protected bool RenderUpdateCancelButtons { get; private set; }
        protected override bool HasRootTag() { return true; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void CreateControlHierarchy() {
            BootstrapGridView grid = RenderHelper.Grid as BootstrapGridView;
            if(grid != null) {
                foreach(List<GridViewEditFormLayoutItem> row in BootstrapGridViewEditFormLayout.CreateLayout(grid)) {
                    WebControl rowControl = RenderUtils.CreateDiv("row");
                    Controls.Add(rowControl);
                    foreach(GridViewEditFormLayoutItem item in row) rowControl.Controls.Add(CreateItem(item));
                }
            }
            if(RenderUpdateCancelButtons) {
                WebControl buttons = RenderUtils.CreateDiv("dxbs-edit-form-buttons");
                Controls.Add(buttons);
                BSGridViewCommandItemsCell.CreateUpdateButton(buttons, RenderHelper.Grid, false);
                BSGridViewCommandItemsCell.CreateCancelButton(buttons, RenderHelper.Grid, false);
            }
        }
        WebControl CreateItem(GridViewEditFormLayoutItem item) {
            WebControl itemControl = RenderUtils.CreateDiv("col-md-" + Math.Max(1, item.ColumnSpan));
            if(item.IsEmpty) return itemControl;
            WebControl caption = new WebControl(HtmlTextWriterTag.Label);
            caption.Controls.Add(new LiteralControl(HttpUtility.HtmlEncode(item.Column.Caption ?? item.Column.FieldName)));
            itemControl.Controls.Add(caption);
            object value = RenderHelper.DataProxy.GetRowValue(VisibleIndex, item.Column.FieldName);
            WebControl valueControl = RenderUtils.CreateDiv("form-control-static");
            valueControl.Controls.Add(new LiteralControl(HttpUtility.HtmlEncode(value == null ? string.Empty : value.ToString())));
            itemControl.Controls.Add(valueControl);
            return itemControl;
        }
        protected override void PrepareControlHierarchy() { RenderUtils.AppendDefaultDXClassName(this, "dxbs-edit-form"); }
    }
    /// <summary>The update and cancel buttons of an edited row, made by the grid's render helper.</summary>
    public static class BSGridViewCommandItemsCell {
        public static void CreateUpdateButton(Control parent, ASPxGridBase grid, bool postponeClick) { AddButton(parent, grid, GridCommandButtonType.UpdateEdit, postponeClick); }
        public static void CreateCancelButton(Control parent, ASPxGridBase grid, bool postponeClick) { AddButton(parent, grid, GridCommandButtonType.CancelEdit, postponeClick); }
        static void AddButton(Control parent, ASPxGridBase grid, GridCommandButtonType buttonType, bool postponeClick) {
            int visibleIndex = grid.DataProxy.IsNewRowEditing ? -1 : grid.DataProxy.EditingRowVisibleIndex;
            Control button = grid.RenderHelper.CreateCommandButtonControl(buttonType, visibleIndex, postponeClick);
            if(button != null) parent.Controls.Add(button);
        }
    }
    /// <summary>The grid view's popup edit form: the row's edit form, with the editing error above it.</summary>
    public class BSGridViewEditFormPopup : BSGridEditFormPopup {
        public BSGridViewEditFormPopup(BootstrapGridView grid, int visibleIndex) : base(grid, visibleIndex) { }
        protected WebControl ErrorControl { get; private set; }
        protected override WebControl CreateContentContainer() { return new BSGridViewEditForm(RenderHelper, VisibleIndex, true); }
        protected override void CreateErrorHtmlControl() {
            ErrorControl = RenderUtils.CreateDiv();
            Controls.Add(ErrorControl);
            if(RenderHelper.HasEditingError) ErrorControl.Controls.Add(RenderUtils.CreateLiteralControl(RenderHelper.EditingErrorText));
        }
        protected override void PrepareErrorHtmlControl() {
            ErrorControl.SetRenderElement(BootstrapRenderElement.Alert, BootstrapRenderOption.Danger);
            if(!RenderHelper.HasEditingError) ErrorControl.SetRenderState(BootstrapRenderState.Hidden);
        }
    }
    /// <summary>The div the popup edit form's content goes into.</summary>
    public class BSGridEditFormPopupContainer : WebControl {
        public BSGridEditFormPopupContainer() : base(HtmlTextWriterTag.Div) { ID = "DXEFC"; }
    }
    /// <summary>The popup of a column's header filter.</summary>
    public partial class BSGridHeaderFilterPopup : BootstrapPopupControl {
        public BSGridHeaderFilterPopup(ASPxGridBase grid) { Grid = grid; ParentSkinOwner = grid; }
        protected ASPxGridBase Grid { get; private set; }
        /// <summary>The format of the footer buttons' data-toggle values ({0}: the button).</summary>
        public string FooterButtonsDataToggleFormat { get; set; }
    }
    /// <summary>The pager of a grid: a Bootstrap pager that belongs to the grid.</summary>
    public partial class BSGridPager {
        public BSGridPager(ASPxGridBase grid) { Grid = grid; }
        protected ASPxGridBase Grid { get; private set; }
    }
    /// <summary>The header of a column: its caption (and badge) for the column's grid.</summary>
    public partial class BSGridHeaderContentBase {
        public BSGridHeaderContentBase(GridRenderHelper renderHelper, IWebGridColumn column, GridHeaderLocation location) {
            RenderHelper = renderHelper; Column = column; Location = location;
        }
        protected GridRenderHelper RenderHelper { get; private set; }
        protected ASPxGridBase Grid { get { return RenderHelper.Grid; } }
        protected IWebGridColumn Column { get; private set; }
        protected GridHeaderLocation Location { get; private set; }
        protected override bool HasRootTag() { return true; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void CreateControlHierarchy() { CreateTextCellContent(); }
        /// <summary>The column's caption.</summary>
        protected virtual void CreateTextCellContent() { Controls.Add(new LiteralControl(HttpUtility.HtmlEncode(Column.Caption ?? string.Empty))); }
        /// <summary>The column's badge after the caption, when it has a text or an icon.</summary>
        protected void CreateBadgeControl(BootstrapBadgeProperties badge) {
            if(badge == null || (string.IsNullOrEmpty(badge.Text) && string.IsNullOrEmpty(badge.IconCssClass))) return;
            Controls.Add(new BootstrapBadgeControl(badge));
        }
    }

    /// <summary>The hidden sample of a column item the customization dialog's client copies for each column.</summary>
    public class BSGridViewCustDialogEtalonColumnItem : BSGridViewControlBase {
        public BSGridViewCustDialogEtalonColumnItem(BootstrapGridViewRenderHelper renderHelper) : base(renderHelper) { ID = "DXCDECI"; }
        protected override bool HasRootTag() { return true; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void PrepareControlHierarchy() { RenderUtils.AppendDefaultDXClassName(this, "dxgvCD_ECI"); RenderUtils.SetVisibility(this, false, true); }
    }
    /// <summary>The hidden sample of a filter item the customization dialog's client copies for each filtered column.</summary>
    public class BSGridViewCustDialogEtalonFilterItem : BSGridViewControlBase {
        public BSGridViewCustDialogEtalonFilterItem(BootstrapGridViewRenderHelper renderHelper) : base(renderHelper) { ID = "DXCDEFI"; }
        protected override bool HasRootTag() { return true; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void PrepareControlHierarchy() { RenderUtils.AppendDefaultDXClassName(this, "dxgvCD_EFI"); RenderUtils.SetVisibility(this, false, true); }
    }
    /// <summary>The top of a date column's header filter: the from and to boxes of a custom date range.</summary>
    public class BSGridFilterByDateRangeHeaderContainer : BSGridControlBase {
        public BSGridFilterByDateRangeHeaderContainer(GridRenderHelper renderHelper, IWebGridDataColumn column, bool includeFilteredOut) : base(renderHelper) { Column = column; }
        protected IWebGridDataColumn Column { get; private set; }
        protected override bool HasRootTag() { return true; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void CreateControlHierarchy() {
            Controls.Add(new ASPxTextBox { ID = "DXDateRangeFrom" });
            Controls.Add(new ASPxTextBox { ID = "DXDateRangeTo" });
        }
        protected override void PrepareControlHierarchy() { RenderUtils.AppendDefaultDXClassName(this, "dxbs-hf-daterange"); }
    }

}

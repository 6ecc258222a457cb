// Stand-in for DevExpress.XtraGrid.Views.Grid: the table view (header, rows, group rows, footer drawn on the grid control), its options, appearances, events and hit info.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;

namespace DevExpress.XtraGrid.Views.Grid
{
    /// <summary>
    /// Imitates the XtraGrid table view by drawing every part itself with GDI. CalcLayout places
    /// the group panel, find panel, header, rows and footer, and works out each column's left edge
    /// and width. Draw, CalcHitInfo, RowBounds, MakeRowVisible and the cell editor all read those
    /// rectangles, so each of them calls CalcLayout first. The rows come from the base view's
    /// VisibleHandles and GroupAt, with group rows under negative handles. Group footers are never
    /// drawn, unlike the real grid, where GroupFooterShowMode.VisibleIfExpanded shows them below
    /// expanded groups.
    /// </summary>
    public enum GroupFooterShowMode { Hidden, VisibleIfExpanded, VisibleAlways }
    public enum GridMultiSelectMode { RowSelect, CellSelect, CheckBoxRowSelect }
    public enum DrawFocusRectStyle { None, CellFocus, RowFocus, RowFullFocus }
    public enum GroupDrawMode { Default, Standard, Office, Office2003 }
    public enum GridBestFitMode { Default, Fast, Full }
    public enum NewItemRowPosition { None, Top, Bottom }
    public enum GridEditingMode { Default, Inplace, EditForm, EditFormInplace, EditFormInplaceHideCurrentRow }

    public partial class ColumnViewOptionsView
    {
        public ShowFilterPanelMode ShowFilterPanelMode { get; set; }
        public bool ShowViewCaption { get; set; }
        public bool ShowButtonModeShowAlways { get; set; }
        public ShowButtonModeEnum ShowButtonMode { get; set; }
        public GridAnimationType AnimationType { get; set; }
        public bool ShareLookAndFeelWithChildren { get; set; } = true;
        public bool RightToLeftMirroringApplied { get; set; }
    }

    /// <summary>What a grid view shows: headers, lines, group panel, footer, indicator.</summary>
    public partial class GridOptionsView : ColumnViewOptionsView
    {
        public GridBestFitMode BestFitMode { get; set; }
        public bool ColumnHeaderAutoHeight { get; set; }
        public DefaultBoolean ColumnHeaderAutoHeightDefault { get; set; }
        public GroupDrawMode GroupDrawMode { get; set; }
        public GroupFooterShowMode GroupFooterShowMode { get; set; } = GroupFooterShowMode.VisibleIfExpanded;
        public bool ShowAutoFilterRow { get; set; }
        public bool ShowChildrenInGroupPanel { get; set; }
        public bool ShowColumnHeaders { get; set; } = true;
        public bool ShowDetailButtons { get; set; } = true;
        public bool ShowGroupExpandCollapseButtons { get; set; } = true;
        public bool ShowGroupPanel { get; set; } = true;
        public bool ShowGroupPanelColumnsAsSingleRow { get; set; }
        public DefaultBoolean ShowHorizontalLines { get; set; }
        public DefaultBoolean ShowVerticalLines { get; set; }
        public DefaultBoolean ShowPreviewRowLines { get; set; }
        public bool ShowIndicator { get; set; } = true;
        public bool ShowFooter { get; set; }
        public bool ShowGroupedColumns { get; set; }
        public bool ShowPreview { get; set; }
        public bool ShowIndentAsRowStyle { get; set; }
        public bool ColumnAutoWidth { get; set; } = true;
        public bool RowAutoHeight { get; set; }
        public bool EnableAppearanceEvenRow { get; set; }
        public bool EnableAppearanceOddRow { get; set; }
        public bool AllowCellMerge { get; set; }
        public bool AllowHtmlDrawHeaders { get; set; }
        public bool UseDefaultDragAndDropRendering { get; set; } = true;
        public NewItemRowPosition NewItemRowPosition { get; set; }
        public bool AutoCalcPreviewLineCount { get; set; }
        public bool ShowErrorPanel { get; set; }
    }

    public partial class ColumnViewOptionsBehavior
    {
        public bool Editable { get; set; } = true;
        public bool ReadOnly { get; set; }
        public EditorShowMode EditorShowMode { get; set; }
        public bool AutoPopulateColumns { get; set; } = true;
        public bool AutoSelectAllInEditor { get; set; } = true;
        public bool AllowIncrementalSearch { get; set; }
        public bool FocusLeaveOnTab { get; set; }
        public bool ImmediateUpdateRowPosition { get; set; } = true;
        public bool KeepFocusedRowOnUpdate { get; set; } = true;
        public bool CacheValuesOnRowUpdating { get; set; } = true;
    }

    public partial class GridOptionsBehavior : ColumnViewOptionsBehavior
    {
        public bool SmartVertScrollBar { get; set; } = true;
        public DefaultBoolean AllowAddRows { get; set; }
        public DefaultBoolean AllowDeleteRows { get; set; }
        public bool AutoExpandAllGroups { get; set; }
        public bool AllowFixedGroups { get; set; }
        public bool AllowPartialGroups { get; set; }
        public bool CopyToClipboardWithColumnHeaders { get; set; } = true;
        public bool AllowPixelScrolling { get; set; }
        public GridEditingMode EditingMode { get; set; }
    }

    /// <summary>How rows are selected: one, several, or by check boxes (optionally bound to a field).</summary>
    public partial class GridOptionsSelection : ColumnViewOptionsSelection
    {
        public GridMultiSelectMode MultiSelectMode { get; set; }
        public int CheckBoxSelectorColumnWidth { get; set; }
        public string CheckBoxSelectorField { get; set; } = "";
        public DefaultBoolean ShowCheckBoxSelectorInColumnHeader { get; set; }
        public DefaultBoolean ShowCheckBoxSelectorInGroupRow { get; set; }
        public DefaultBoolean ShowCheckBoxSelectorInPrintExport { get; set; }
        public bool ResetSelectionClickOutsideCheckboxSelector { get; set; }
        public bool UseIndicatorForSelection { get; set; } = true;
        public bool InvertSelection { get; set; }
    }

    public partial class ColumnViewOptionsFind
    {
        public bool AllowFindPanel { get; set; } = true;
        public bool AlwaysVisible { get; set; }
        public int FindDelay { get; set; } = 1000;
        public bool ShowClearButton { get; set; } = true;
        public bool ShowCloseButton { get; set; } = true;
        public bool ShowFindButton { get; set; } = true;
        public string FindNullPrompt { get; set; } = "";
        public bool HighlightFindResults { get; set; } = true;
        public string FindFilterColumns { get; set; } = "*";
        public bool ClearFindOnClose { get; set; } = true;
    }

    public partial class GridOptionsPrint
    {
        public bool ExpandAllGroups { get; set; } = true;
        public bool PrintDetails { get; set; }
        public bool UsePrintStyles { get; set; } = true;
        public bool PrintHeader { get; set; } = true;
        public bool PrintFooter { get; set; } = true;
        public bool PrintGroupFooter { get; set; } = true;
        public bool PrintHorzLines { get; set; } = true;
        public bool PrintVertLines { get; set; } = true;
        public bool AutoWidth { get; set; } = true;
        public bool EnableAppearanceEvenRow { get; set; }
        public bool EnableAppearanceOddRow { get; set; }
    }

    public partial class GridOptionsCustomization
    {
        public bool AllowColumnMoving { get; set; } = true;
        public bool AllowColumnResizing { get; set; } = true;
        public bool AllowFilter { get; set; } = true;
        public bool AllowGroup { get; set; } = true;
        public bool AllowSort { get; set; } = true;
        public bool AllowQuickHideColumns { get; set; } = true;
        public bool AllowRowSizing { get; set; }
        public bool AllowChangeColumnParent { get; set; }
    }

    public partial class GridOptionsMenu
    {
        public bool EnableColumnMenu { get; set; } = true;
        public bool EnableFooterMenu { get; set; } = true;
        public bool EnableGroupPanelMenu { get; set; } = true;
        public bool EnableGroupRowMenu { get; set; }
        public bool ShowAutoFilterRowItem { get; set; } = true;
        public bool ShowGroupSortSummaryItems { get; set; } = true;
    }

    public partial class GridOptionsDetail
    {
        public bool EnableMasterViewMode { get; set; } = true;
        public bool ShowDetailTabs { get; set; } = true;
        public bool AllowExpandEmptyDetails { get; set; }
        public bool SmartDetailExpand { get; set; } = true;
    }

    public partial class GridOptionsNavigation
    {
        public bool AutoFocusNewRow { get; set; }
        public bool AutoMoveRowFocus { get; set; } = true;
        public bool EnterMoveNextColumn { get; set; }
        public bool UseTabKey { get; set; } = true;
        public bool UseOfficePageNavigation { get; set; } = true;
    }

    public partial class ColumnViewOptionsFilter
    {
        public bool AllowFilterEditor { get; set; } = true;
        public bool AllowColumnMRUFilterList { get; set; } = true;
        public bool AllowMRUFilterList { get; set; } = true;
        public bool AllowFilterIncrementalSearch { get; set; } = true;
        public bool AllowMultiSelectInCheckedFilterPopup { get; set; } = true;
        public bool FilterEditorUseMenuForOperandsAndOperators { get; set; } = true;
        public bool ShowAllTableValuesInCheckedFilterPopup { get; set; } = true;
        public bool ShowAllTableValuesInFilterPopup { get; set; }
    }

    public partial class GridOptionsHint
    {
        public bool ShowCellHints { get; set; } = true;
        public bool ShowColumnHeaderHints { get; set; } = true;
        public bool ShowFooterHints { get; set; } = true;
    }

    /// <summary>The appearances of a grid view's elements.</summary>
    public partial class GridViewAppearances
    {
        public AppearanceObject ColumnFilterButton { get; } = new AppearanceObject();
        public AppearanceObject ColumnFilterButtonActive { get; } = new AppearanceObject();
        public AppearanceObject Empty { get; } = new AppearanceObject();
        public AppearanceObject EvenRow { get; } = new AppearanceObject();
        public AppearanceObject OddRow { get; } = new AppearanceObject();
        public AppearanceObject FilterPanel { get; } = new AppearanceObject();
        public AppearanceObject FixedLine { get; } = new AppearanceObject();
        public AppearanceObject FocusedCell { get; } = new AppearanceObject();
        public AppearanceObject FocusedRow { get; } = new AppearanceObject();
        public AppearanceObject FooterPanel { get; } = new AppearanceObject();
        public AppearanceObject GroupButton { get; } = new AppearanceObject();
        public AppearanceObject GroupFooter { get; } = new AppearanceObject();
        public AppearanceObject GroupPanel { get; } = new AppearanceObject();
        public AppearanceObject GroupRow { get; } = new AppearanceObject();
        public AppearanceObject HeaderPanel { get; } = new AppearanceObject();
        public AppearanceObject HideSelectionRow { get; } = new AppearanceObject();
        public AppearanceObject HorzLine { get; } = new AppearanceObject();
        public AppearanceObject VertLine { get; } = new AppearanceObject();
        public AppearanceObject Preview { get; } = new AppearanceObject();
        public AppearanceObject Row { get; } = new AppearanceObject();
        public AppearanceObject RowSeparator { get; } = new AppearanceObject();
        public AppearanceObject SelectedRow { get; } = new AppearanceObject();
        public AppearanceObject TopNewRow { get; } = new AppearanceObject();
        public AppearanceObject ViewCaption { get; } = new AppearanceObject();
        public AppearanceObject DetailTip { get; } = new AppearanceObject();
        public AppearanceObject CustomizationFormHint { get; } = new AppearanceObject();
    }

    /// <summary>The print appearances: each starts with the default font, which the printed report sizes its fonts from.</summary>
    public partial class GridViewPrintAppearances
    {
        private static AppearanceObject Padrao()
        {
            var a = new AppearanceObject { Font = Control.DefaultFont };
            a.Options.UseFont = false;
            return a;
        }

        public AppearanceObject EvenRow { get; } = Padrao();
        public AppearanceObject OddRow { get; } = Padrao();
        public AppearanceObject FooterPanel { get; } = Padrao();
        public AppearanceObject GroupFooter { get; } = Padrao();
        public AppearanceObject GroupRow { get; } = Padrao();
        public AppearanceObject HeaderPanel { get; } = Padrao();
        public AppearanceObject Lines { get; } = Padrao();
        public AppearanceObject Preview { get; } = Padrao();
        public AppearanceObject Row { get; } = Padrao();
        public AppearanceObject FilterPanel { get; } = Padrao();
    }

    /// <summary>A table of rows and columns with optional grouping, footer summaries, check-box selection and in-place editors.</summary>
    public partial class GridView : ColumnView
    {
        private sealed class ColumnLayout { public GridColumn Column; public int Left, Width; }

        private readonly List<ColumnLayout> layout = new List<ColumnLayout>();
        private Rectangle groupPanelRect, findPanelRect, headerRect, rowsRect, footerRect;
        private int cellsLeft, indicatorWidth, checkWidth, levelIndent = 18;
        private BaseEdit activeEditor;
        private int editorRowHandle = GridControl.InvalidRowHandle;
        private GridColumn editorColumn;
        private TextBox findBox;
        private int dragRowHandle = GridControl.InvalidRowHandle;
        private Point dragStart;
        private DevExpress.Utils.DragDrop.DragDropBehavior dragBehavior;
        private DevExpress.Utils.DragDrop.DragOverEventArgs lastDragOver;
        private int topRowIndexRequest = -1;

        public GridView()
        {
            GroupSummary = new GridGroupSummaryItemCollection(this);
            GroupSummarySortInfo = new GroupSummarySortInfoCollection(this);
        }
        public GridView(GridControl gridControl) : this() { GridControl = gridControl; }

        public event RowClickEventHandler RowClick;
        public event RowCellClickEventHandler RowCellClick;
        public event RowCellStyleEventHandler RowCellStyle;
        public event RowStyleEventHandler RowStyle;
        public event RowCellCustomDrawEventHandler CustomDrawCell;
        public event ColumnHeaderCustomDrawEventHandler CustomDrawColumnHeader;
        public event FooterCellCustomDrawEventHandler CustomDrawFooterCell;
        public event RowObjectCustomDrawEventHandler CustomDrawFooter;
        public event RowObjectCustomDrawEventHandler CustomDrawRowPreview;
        public event RowObjectCustomDrawEventHandler CustomDrawGroupRow;
        public event CalcPreviewTextEventHandler CalcPreviewText;
        public event CustomRowCellEditEventHandler CustomRowCellEdit;
        public event RowEventHandler GroupRowExpanded;
        public event RowEventHandler GroupRowCollapsed;

        public GridOptionsView OptionsView { get; } = new GridOptionsView();
        public GridOptionsBehavior OptionsBehavior { get; } = new GridOptionsBehavior();
        public new GridOptionsSelection OptionsSelection { get; } = new GridOptionsSelection();
        public ColumnViewOptionsFind OptionsFind { get; } = new ColumnViewOptionsFind();
        public GridOptionsPrint OptionsPrint { get; } = new GridOptionsPrint();
        public GridOptionsCustomization OptionsCustomization { get; } = new GridOptionsCustomization();
        public GridOptionsMenu OptionsMenu { get; } = new GridOptionsMenu();
        public GridOptionsDetail OptionsDetail { get; } = new GridOptionsDetail();
        public GridOptionsNavigation OptionsNavigation { get; } = new GridOptionsNavigation();
        public ColumnViewOptionsFilter OptionsFilter { get; } = new ColumnViewOptionsFilter();
        public GridOptionsHint OptionsHint { get; } = new GridOptionsHint();
        public GridViewAppearances Appearance { get; } = new GridViewAppearances();
        public GridViewPrintAppearances AppearancePrint { get; } = new GridViewPrintAppearances();
        public GridGroupSummaryItemCollection GroupSummary { get; private set; }
        public GroupSummarySortInfoCollection GroupSummarySortInfo { get; private set; }

        public int RowHeight { get; set; } = -1;
        public int ColumnPanelRowHeight { get; set; } = -1;
        public int FooterPanelHeight { get; set; } = -1;
        public int GroupRowHeight { get; set; } = -1;
        public int RowSeparatorHeight { get; set; }
        public int FixedLineWidth { get; set; } = 2;
        public int IndicatorWidth { get; set; } = -1;
        public int LevelIndent { get => levelIndent; set => levelIndent = Math.Max(0, value); }
        public int PreviewIndent { get; set; } = -1;
        public int PreviewLineCount { get; set; } = -1;
        public string PreviewFieldName { get; set; } = "";
        public string GroupFormat { get; set; } = "{0}: [#image]{1} {2}";
        public string NewItemRowText { get; set; } = "";
        public DrawFocusRectStyle FocusRectStyle { get; set; } = DrawFocusRectStyle.CellFocus;
        public Rectangle CustomizationFormBounds { get; set; }
        public int HorzScrollStep { get; set; }

        internal override ColumnViewOptionsSelection SelectionOptions => OptionsSelection;
        internal override bool EditingAllowed => OptionsBehavior.Editable && !OptionsBehavior.ReadOnly;
        internal override string CheckBoxSelectorFieldName => OptionsSelection.MultiSelect && OptionsSelection.MultiSelectMode == GridMultiSelectMode.CheckBoxRowSelect ? OptionsSelection.CheckBoxSelectorField : "";
        internal override bool AutoPopulate => OptionsBehavior.AutoPopulateColumns;
        internal override GroupSummarySortInfoCollection GroupSortInfos => GroupSummarySortInfo;
        internal override bool GroupsExpandedByDefault => OptionsBehavior.AutoExpandAllGroups;

        public override GridColumn CreateColumn() { return new GridColumn(); }

        #region grouping
        internal override List<GridColumn> GroupedColumnsList()
        {
            var l = new List<GridColumn>();
            foreach (GridColumn c in Columns) if (c.GroupIndex >= 0) l.Add(c);
            l.Sort((a, b) => a.GroupIndex.CompareTo(b.GroupIndex));
            return l;
        }
        internal override void OnGroupingChanged(GridColumn column)
        {
            // group indices stay consecutive
            var l = GroupedColumnsList();
            for (int i = 0; i < l.Count; i++) l[i].SetGroupSilently(i);
            base.OnGroupingChanged(column);
        }
        public int GroupCount => GroupedColumnsList().Count;
        public GridColumnReadOnlyCollection GroupedColumns => new GridColumnReadOnlyCollection(GroupedColumnsList());
        public void ClearGrouping()
        {
            foreach (GridColumn c in Columns) c.SetGroupSilently(-1);
            base.OnGroupingChanged(null);
        }

        public bool IsGroupRow(int rowHandle) { EnsureData(); return rowHandle < 0 && GroupAt(rowHandle) != null && rowHandle != GridControl.InvalidRowHandle; }
        /// <summary>The group value of a group row; for a data row of a grouped view, its value of the innermost group column.</summary>
        public object GetGroupRowValue(int rowHandle)
        {
            EnsureData();
            if (IsGroupRow(rowHandle)) return GroupAt(rowHandle).Value;
            var cols = GroupedColumnsList();
            return rowHandle >= 0 && cols.Count > 0 ? GetRowCellValue(rowHandle, cols[cols.Count - 1]) : null;
        }
        public object GetGroupRowValue(int rowHandle, GridColumn column) { return column == null ? GetGroupRowValue(rowHandle) : GetRowCellValue(rowHandle, column); }
        public string GetGroupRowDisplayText(int rowHandle)
        {
            var g = IsGroupRow(rowHandle) ? GroupAt(rowHandle) : null;
            return g == null ? "" : g.Column.Caption + ": " + GetDisplayTextCore(g.Column, g.Value, -1);
        }
        public int GetChildRowCount(int rowHandle) { EnsureData(); var g = IsGroupRow(rowHandle) ? GroupAt(rowHandle) : null; return g == null ? 0 : g.Children.Count; }
        public int GetChildRowHandle(int rowHandle, int childIndex)
        {
            EnsureData();
            var g = IsGroupRow(rowHandle) ? GroupAt(rowHandle) : null;
            return g == null || childIndex < 0 || childIndex >= g.Children.Count ? GridControl.InvalidRowHandle : g.Children[childIndex];
        }
        public int GetDataRowHandleByGroupRowHandle(int groupRowHandle)
        {
            var g = IsGroupRow(groupRowHandle) ? GroupAt(groupRowHandle) : null;
            return g == null || g.DataRows.Count == 0 ? GridControl.InvalidRowHandle : g.DataRows[0];
        }
        /// <summary>The group row a row sits in; InvalidRowHandle at the top level.</summary>
        public int GetParentRowHandle(int rowHandle)
        {
            EnsureData();
            if (IsGroupRow(rowHandle)) return GroupAt(rowHandle).Parent;
            if (rowHandle < 0 || rowHandle >= DataRowCount) return GridControl.InvalidRowHandle;
            for (int k = GroupCountCore; k >= 1; k--)
            {
                var g = GroupAt(-k);
                if (g.Children.Contains(rowHandle)) return g.Handle;
            }
            return GridControl.InvalidRowHandle;
        }
        /// <summary>The nesting level: 0 for outer group rows, the group count for data rows.</summary>
        public int GetRowLevel(int rowHandle)
        {
            EnsureData();
            if (IsGroupRow(rowHandle)) return GroupAt(rowHandle).Level;
            return rowHandle >= 0 ? GroupCount : 0;
        }
        public bool GetRowExpanded(int rowHandle) { return IsGroupRow(rowHandle) && IsGroupExpanded(GroupAt(rowHandle)); }
        public void SetRowExpanded(int rowHandle, bool expanded) { SetRowExpanded(rowHandle, expanded, false); }
        public void SetRowExpanded(int rowHandle, bool expanded, bool recursive)
        {
            if (!IsGroupRow(rowHandle)) return;
            var g = GroupAt(rowHandle);
            SetGroupExpanded(g, expanded);
            if (recursive) foreach (var c in g.Children) if (c < 0) SetRowExpanded(c, expanded, true);
            (expanded ? GroupRowExpanded : GroupRowCollapsed)?.Invoke(this, new RowEventArgs(rowHandle));
        }
        public void ExpandGroupRow(int rowHandle) { SetRowExpanded(rowHandle, true); }
        public void CollapseGroupRow(int rowHandle) { SetRowExpanded(rowHandle, false); }
        public void ExpandAllGroups() { SetAllGroupsExpanded(true, int.MaxValue); }
        public void CollapseAllGroups() { SetAllGroupsExpanded(false, int.MaxValue); }
        /// <summary>Expands the group rows of one level (and, when asked, those inside them).</summary>
        public void ExpandGroupLevel(int level) { ExpandGroupLevel(level, false); }
        public void ExpandGroupLevel(int level, bool recursive)
        {
            EnsureData();
            for (int k = 1; k <= GroupCountCore; k++)
            {
                var g = GroupAt(-k);
                if (g.Level == level || recursive && g.Level > level) SetGroupExpanded(g, true);
            }
        }
        /// <summary>Master-detail rows are not shown by this stand-in: a data row has no detail to expand.</summary>
        internal override GridSummaryItem[] GroupSummaryItems
        {
            get { var a = new GridSummaryItem[GroupSummary.Count]; for (int i = 0; i < a.Length; i++) a[i] = GroupSummary[i]; return a; }
        }
        #endregion

        #region layout
        private Font ViewFont => Appearance.Row.Font ?? GridControl?.Font ?? Control.DefaultFont;
        internal int RowHeightPx => RowHeight > 0 ? RowHeight : ViewFont.Height + 8;
        private int GroupRowHeightPx => GroupRowHeight > 0 ? GroupRowHeight : Math.Max(RowHeightPx, (Appearance.GroupRow.Font ?? ViewFont).Height + 8);
        private int HeaderHeightPx => !OptionsView.ShowColumnHeaders ? 0 : ColumnPanelRowHeight > 0 ? ColumnPanelRowHeight : (Appearance.HeaderPanel.Font ?? ViewFont).Height + 10;
        private int FooterHeightPx => !OptionsView.ShowFooter ? 0 : FooterPanelHeight > 0 ? FooterPanelHeight : (Appearance.FooterPanel.Font ?? ViewFont).Height + 10;
        private int GroupPanelHeightPx => OptionsView.ShowGroupPanel ? ViewFont.Height + 20 : 0;
        /// <summary>
        /// The find panel shows only when AlwaysVisible is set, and it is only a plain text box.
        /// The real grid also opens its find panel on Ctrl+F and adds Find and Clear buttons.
        /// </summary>
        private bool FindPanelShown => OptionsFind.AllowFindPanel && OptionsFind.AlwaysVisible;
        private int FindPanelHeightPx => FindPanelShown ? ViewFont.Height + 16 : 0;
        private bool CheckBoxColumnShown => OptionsSelection.MultiSelect && OptionsSelection.MultiSelectMode == GridMultiSelectMode.CheckBoxRowSelect;

        private int RowHeightOf(int handle) { return handle < 0 ? GroupRowHeightPx : RowHeightPx + PreviewHeight(handle) + DetailHeight(handle); }
        private int PreviewHeight(int handle)
        {
            if (!OptionsView.ShowPreview || handle < 0) return 0;
            return ViewFont.Height * Math.Max(1, PreviewLineCount) + 4;
        }

        internal override int ScrollStep => RowHeightPx;

        internal override int ContentHeight(Rectangle area)
        {
            EnsureData();
            int h = GroupPanelHeightPx + FindPanelHeightPx + HeaderHeightPx + FooterHeightPx;
            foreach (var r in VisibleHandles) h += RowHeightOf(r);
            return h;
        }

        /// <summary>Places the panels and the columns inside the area.</summary>
        private void CalcLayout(Rectangle area)
        {
            EnsureData();
            int y = area.Top;
            groupPanelRect = new Rectangle(area.Left, y, area.Width, GroupPanelHeightPx); y += groupPanelRect.Height;
            findPanelRect = new Rectangle(area.Left, y, area.Width, FindPanelHeightPx); y += findPanelRect.Height;
            headerRect = new Rectangle(area.Left, y, area.Width, HeaderHeightPx); y += headerRect.Height;
            int fh = FooterHeightPx;
            footerRect = new Rectangle(area.Left, area.Bottom - fh, area.Width, fh);
            rowsRect = new Rectangle(area.Left, y, area.Width, Math.Max(0, footerRect.Top - y));
            indicatorWidth = OptionsView.ShowIndicator ? (IndicatorWidth > 0 ? IndicatorWidth : 16) : 0;
            checkWidth = CheckBoxColumnShown ? (OptionsSelection.CheckBoxSelectorColumnWidth > 0 ? OptionsSelection.CheckBoxSelectorColumnWidth : 26) : 0;
            cellsLeft = area.Left + indicatorWidth + checkWidth + GroupCount * levelIndent;
            layout.Clear();
            var cols = VisibleColumnsList();
            if (!OptionsView.ShowGroupedColumns) cols.RemoveAll(c => c.GroupIndex >= 0);
            int avail = Math.Max(0, area.Right - cellsLeft);
            int total = 0;
            foreach (var c in cols) total += Math.Max(1, c.Width);
            int x = cellsLeft;
            for (int i = 0; i < cols.Count; i++)
            {
                var c = cols[i];
                int w = c.Width;
                if (OptionsView.ColumnAutoWidth && total > 0)
                {
                    w = i == cols.Count - 1 ? area.Right - x : (int)Math.Round(avail * (double)Math.Max(1, c.Width) / total);
                    if (c.MaxWidth > 0 && c.OptionsColumn.FixedWidth) w = Math.Min(w, c.MaxWidth);
                }
                layout.Add(new ColumnLayout { Column = c, Left = x, Width = Math.Max(0, w) });
                x += w;
            }
            if (topRowIndexRequest >= 0) { ApplyTopRowIndex(topRowIndexRequest); topRowIndexRequest = -1; }
            PlaceFindBox();
        }

        private void PlaceFindBox()
        {
            if (GridControl == null) return;
            if (!FindPanelShown) { if (findBox != null) findBox.Visible = false; return; }
            if (findBox == null)
            {
                findBox = new TextBox();
                // The filter is applied on every keystroke, and FindDelay is not waited for. The
                // real find panel applies its text after that delay, which is 1000 ms by default.
                findBox.TextChanged += (s, e) => FindFilterText = findBox.Text;
                GridControl.Controls.Add(findBox);
            }
            findBox.Bounds = new Rectangle(findPanelRect.Left + 6, findPanelRect.Top + 4, Math.Max(40, Math.Min(320, findPanelRect.Width - 12)), findPanelRect.Height - 8);
            findBox.Visible = true;
        }

        /// <summary>The visible index of the first row shown.</summary>
        public int TopRowIndex
        {
            get
            {
                int y = 0, vi = 0;
                foreach (var h in VisibleHandles) { int rh = RowHeightOf(h); if (y + rh > ScrollOffset) return vi; y += rh; vi++; }
                return Math.Max(0, vi - 1);
            }
            set { topRowIndexRequest = -1; ApplyTopRowIndex(value); }
        }
        private void ApplyTopRowIndex(int index)
        {
            int y = 0, vi = 0;
            foreach (var h in VisibleHandles) { if (vi >= index) break; y += RowHeightOf(h); vi++; }
            if (GridControl != null) GridControl.ScrollTo(y); else ScrollOffset = y;
        }

        public override void MakeRowVisible(int rowHandle)
        {
            if (GridControl == null || GridControl.MainView != this) return;
            int vi = GetVisibleIndex(rowHandle);
            if (vi < 0) return;
            var area = GridControl.ViewArea();
            CalcLayout(area);
            int y = 0, i = 0;
            foreach (var h in VisibleHandles) { if (i == vi) break; y += RowHeightOf(h); i++; }
            int rh = RowHeightOf(rowHandle);
            if (y < ScrollOffset) GridControl.ScrollTo(y);
            else if (y + rh > ScrollOffset + rowsRect.Height) GridControl.ScrollTo(y + rh - rowsRect.Height);
        }

        /// <summary>Widens each shown column to its widest header or cell text.</summary>
        public void BestFitColumns() { foreach (var c in VisibleColumnsList()) BestFitColumn(c); LayoutChanged(); }
        /// <summary>
        /// The argument is ignored. In the real grid, passing true also recalculates row heights
        /// for auto height.
        /// </summary>
        public void BestFitColumns(bool applyAutoHeight) { BestFitColumns(); }
        internal override void BestFitColumn(GridColumn column)
        {
            var font = column.AppearanceCell.Font ?? ViewFont;
            int w = TextRenderer.MeasureText(column.Caption ?? "", column.AppearanceHeader.Font ?? Appearance.HeaderPanel.Font ?? ViewFont).Width + 16;
            int n = Math.Min(DataRowCount, OptionsView.BestFitMode == GridBestFitMode.Fast ? 100 : 2000);
            for (int h = 0; h < n; h++) w = Math.Max(w, TextRenderer.MeasureText(GetRowCellDisplayText(h, column), font).Width + 10);
            if (column.MaxWidth > 0) w = Math.Min(w, column.MaxWidth);
            column.Width = Math.Max(w, column.MinWidth);
        }

        /// <summary>Shows a window where columns are shown or hidden.</summary>
        public void ColumnsCustomization()
        {
            // This opens a modal dialog that has a check box for each column. The real
            // Customization Form is a floating, non-modal window that columns are dragged to and
            // from.
            using (var f = new Form { Text = "Columns", FormBorderStyle = FormBorderStyle.SizableToolWindow, StartPosition = FormStartPosition.CenterParent, Size = new Size(240, 320) })
            {
                var list = new CheckedListBox { Dock = DockStyle.Fill, CheckOnClick = true };
                foreach (GridColumn c in Columns) if (c.OptionsColumn.ShowInCustomizationForm) list.Items.Add(c, c.Visible);
                list.ItemCheck += (s, e) => ((GridColumn)list.Items[e.Index]).Visible = e.NewValue == CheckState.Checked;
                f.Controls.Add(list);
                if (!CustomizationFormBounds.IsEmpty) { f.StartPosition = FormStartPosition.Manual; f.Bounds = CustomizationFormBounds; }
                f.ShowDialog(GridControl?.FindForm());
            }
        }
        public void ShowCustomization() { ColumnsCustomization(); }
        /// <summary>
        /// This has an empty body. In the real grid it closes an open Customization Form, but here
        /// the form is modal and has already closed before this can be called.
        /// </summary>
        public void DestroyCustomization() { }
        #endregion

        #region drawing
        private static AppearanceObject Merge(params AppearanceObject[] layers)
        {
            var a = new AppearanceObject();
            foreach (var l in layers)
            {
                if (l == null) continue;
                if (l.Options.UseBackColor && !l.BackColor.IsEmpty) a.BackColor = l.BackColor;
                if (l.Options.UseForeColor && !l.ForeColor.IsEmpty) a.ForeColor = l.ForeColor;
                if (l.Options.UseBorderColor && !l.BorderColor.IsEmpty) a.BorderColor = l.BorderColor;
                if (l.Options.UseFont && l.Font != null) a.Font = l.Font;
                if (!l.BackColor2.IsEmpty) a.BackColor2 = l.BackColor2;
                if (l.Options.UseTextOptions)
                {
                    a.Options.UseTextOptions = true;
                    a.TextOptions.HAlignment = l.TextOptions.HAlignment; a.TextOptions.VAlignment = l.TextOptions.VAlignment;
                    a.TextOptions.WordWrap = l.TextOptions.WordWrap; a.TextOptions.Trimming = l.TextOptions.Trimming;
                }
            }
            return a;
        }

        private static void DrawText(Graphics g, string text, AppearanceObject a, Rectangle r, Font fallback, Color defaultFore, HorzAlignment defaultAlign)
        {
            var flags = TextFormatFlags.NoPrefix | TextFormatFlags.EndEllipsis;
            var h = a.TextOptions.HAlignment == HorzAlignment.Default ? defaultAlign : a.TextOptions.HAlignment;
            flags |= h == HorzAlignment.Center ? TextFormatFlags.HorizontalCenter : h == HorzAlignment.Far ? TextFormatFlags.Right : TextFormatFlags.Left;
            var v = a.TextOptions.VAlignment;
            flags |= v == VertAlignment.Top ? TextFormatFlags.Top : v == VertAlignment.Bottom ? TextFormatFlags.Bottom : TextFormatFlags.VerticalCenter;
            if (a.TextOptions.WordWrap == WordWrap.Wrap) flags |= TextFormatFlags.WordBreak; else flags |= TextFormatFlags.SingleLine;
            var inner = Rectangle.Inflate(r, -3, -1);
            TextRenderer.DrawText(g, text ?? "", a.Font ?? fallback, inner, a.ForeColor.IsEmpty ? defaultFore : a.ForeColor, flags);
        }

        private static void Fill(Graphics g, AppearanceObject a, Rectangle r, Color fallback)
        {
            var c = a.BackColor.IsEmpty ? fallback : a.BackColor;
            if (c.IsEmpty) return;
            using (var b = new SolidBrush(c)) g.FillRectangle(b, r);
        }

        internal override void Draw(GraphicsCache cache, Rectangle area)
        {
            var g = cache.Graphics;
            CalcLayout(area);
            Fill(g, Appearance.Empty, area, SystemColors.Window);
            var font = ViewFont;
            var lineColor = Appearance.HorzLine.BackColor.IsEmpty ? Color.FromArgb(220, 220, 220) : Appearance.HorzLine.BackColor;

            if (groupPanelRect.Height > 0)
            {
                Fill(g, Appearance.GroupPanel, groupPanelRect, SystemColors.Control);
                var gcols = GroupedColumnsList();
                string text = gcols.Count == 0 ? Localization.GridLocalizer.Active.GetLocalizedString(Localization.GridStringId.GridGroupPanelText)
                    : string.Join("  >  ", gcols.ConvertAll(c => c.Caption));
                DrawText(g, text, Appearance.GroupPanel, Rectangle.Inflate(groupPanelRect, -6, 0), font, SystemColors.GrayText, HorzAlignment.Near);
            }
            if (findPanelRect.Height > 0) Fill(g, Appearance.FilterPanel, findPanelRect, SystemColors.Control);

            if (headerRect.Height > 0) DrawHeaders(cache, font);

            var state = g.Save();
            g.SetClip(rowsRect);
            int y = rowsRect.Top - ScrollOffset;
            int vi = 0;
            foreach (var h in VisibleHandles)
            {
                int rh = RowHeightOf(h);
                if (y + rh >= rowsRect.Top && y <= rowsRect.Bottom)
                {
                    var r = new Rectangle(area.Left, y, area.Width, rh);
                    if (h < 0) DrawGroupRow(cache, h, r, font);
                    else DrawDataRow(cache, h, vi, r, font, lineColor);
                }
                y += rh; vi++;
                if (y > rowsRect.Bottom) break;
            }
            g.Restore(state);

            if (footerRect.Height > 0) DrawFooter(cache, font);
            if (BorderStyle != XtraEditors.Controls.BorderStyles.NoBorder)
                using (var p = new Pen(Color.FromArgb(180, 180, 180))) g.DrawRectangle(p, area.Left, area.Top, area.Width - 1, area.Height - 1);
        }

        private void DrawHeaders(GraphicsCache cache, Font font)
        {
            var g = cache.Graphics;
            Fill(g, Appearance.HeaderPanel, headerRect, SystemColors.Control);
            if (checkWidth > 0 && OptionsSelection.ShowCheckBoxSelectorInColumnHeader != DefaultBoolean.False)
            {
                var cr = new Rectangle(headerRect.Left + indicatorWidth, headerRect.Top, checkWidth, headerRect.Height);
                bool all = DataRowCount > 0 && SelectedRowsCount >= DataRowCount;
                DrawCheck(g, cr, all ? CheckState.Checked : SelectedRowsCount > 0 ? CheckState.Indeterminate : CheckState.Unchecked);
            }
            using (var p = new Pen(Color.FromArgb(190, 190, 190)))
                foreach (var l in layout)
                {
                    var r = new Rectangle(l.Left, headerRect.Top, l.Width, headerRect.Height);
                    var a = Merge(Appearance.HeaderPanel, l.Column.AppearanceHeader);
                    var e = new ColumnHeaderCustomDrawEventArgs(cache, r, a, l.Column, ev => DefaultDrawHeader(ev.Graphics, ev.Bounds, ev.Appearance, ((ColumnHeaderCustomDrawEventArgs)ev).Column, font, p));
                    CustomDrawColumnHeader?.Invoke(this, e);
                    if (!e.Handled) DefaultDrawHeader(g, r, a, l.Column, font, p);
                }
        }

        private void DefaultDrawHeader(Graphics g, Rectangle r, AppearanceObject a, GridColumn c, Font font, Pen p)
        {
            Fill(g, a, r, Color.Empty);
            string text = c.OptionsColumn.ShowCaption ? c.Caption : "";
            if (c.SortOrder != ColumnSortOrder.None) text += c.SortOrder == ColumnSortOrder.Ascending ? " \u25B2" : " \u25BC";
            DrawText(g, text, a, r, font, SystemColors.ControlText, HorzAlignment.Near);
            g.DrawLine(p, r.Right - 1, r.Top + 2, r.Right - 1, r.Bottom - 2);
            g.DrawLine(p, r.Left, r.Bottom - 1, r.Right, r.Bottom - 1);
        }

        private void DrawGroupRow(GraphicsCache cache, int handle, Rectangle r, Font font)
        {
            var g = cache.Graphics;
            var grp = GroupAt(handle);
            bool focused = handle == FocusedRowHandle;
            var a = Merge(Appearance.GroupRow, focused && GridControl != null && GridControl.IsFocused ? Appearance.FocusedRow : null);
            var e = new RowObjectCustomDrawEventArgs(cache, r, a, handle, grp, null);
            CustomDrawGroupRow?.Invoke(this, e);
            if (e.Handled) return;
            Fill(g, a, r, Color.FromArgb(236, 236, 236));
            int x = r.Left + indicatorWidth + checkWidth + grp.Level * levelIndent;
            if (OptionsView.ShowGroupExpandCollapseButtons)
            {
                var b = new Rectangle(x + 3, r.Top + (r.Height - 9) / 2, 9, 9);
                g.DrawRectangle(Pens.Gray, b);
                g.DrawLine(Pens.Black, b.Left + 2, b.Top + 4, b.Right - 2, b.Top + 4);
                if (!IsGroupExpanded(grp)) g.DrawLine(Pens.Black, b.Left + 4, b.Top + 2, b.Left + 4, b.Bottom - 2);
            }
            // The group row text is always the caption, a colon and the value, so GroupFormat has
            // no effect on it here. The real grid formats group rows with GroupFormat, whose
            // default is "{0}: [#image]{1} {2}".
            string text = grp.Column.Caption + ": " + GetDisplayTextCore(grp.Column, grp.Value, -1);
            // Group summaries tied to a column through ShowInGroupColumnFooter are skipped and
            // never shown. The real grid draws them in the group footer.
            foreach (GridGroupSummaryItem s in GroupSummary)
                if (s.ShowInGroupColumnFooter == null && s.SummaryType != SummaryItemType.None)
                    text += "  " + s.GetDisplayText(ComputeSummary(s, grp.DataRows, false), false);
            DrawText(g, text, a, new Rectangle(x + levelIndent, r.Top, r.Right - x - levelIndent, r.Height), font, SystemColors.ControlText, HorzAlignment.Near);
            g.DrawLine(Pens.LightGray, r.Left, r.Bottom - 1, r.Right, r.Bottom - 1);
        }

        private void DrawDataRow(GraphicsCache cache, int handle, int visibleIndex, Rectangle r, Font font, Color lineColor)
        {
            var g = cache.Graphics;
            bool focused = handle == FocusedRowHandle;
            bool gridFocused = GridControl != null && GridControl.IsFocused;
            bool selected = IsRowSelected(handle) && (MultiSelectEnabled || !string.IsNullOrEmpty(CheckBoxSelectorFieldName));
            var layers = new List<AppearanceObject> { Appearance.Row };
            if (OptionsView.EnableAppearanceEvenRow && visibleIndex % 2 == 0) layers.Add(Appearance.EvenRow);
            if (OptionsView.EnableAppearanceOddRow && visibleIndex % 2 == 1) layers.Add(Appearance.OddRow);
            var rowAppearance = Merge(layers.ToArray());
            var rowState = new List<AppearanceObject> { rowAppearance };
            if (selected) rowState.Add(gridFocused ? Appearance.SelectedRow : Appearance.HideSelectionRow);
            if (focused && OptionsSelection.EnableAppearanceFocusedRow) rowState.Add(gridFocused ? Appearance.FocusedRow : Appearance.HideSelectionRow);
            rowAppearance = Merge(rowState.ToArray());
            Color stateBack = Color.Empty, stateFore = Color.Empty;
            if (selected || focused && OptionsSelection.EnableAppearanceFocusedRow)
            {
                stateBack = gridFocused ? Color.FromArgb(201, 222, 245) : Color.FromArgb(225, 225, 225);
                stateFore = SystemColors.ControlText;
            }
            var rs = new RowStyleEventArgs(handle, rowAppearance);
            RowStyle?.Invoke(this, rs);

            int cellsHeight = RowHeightPx;
            Fill(g, rowAppearance, r, stateBack.IsEmpty ? SystemColors.Window : stateBack);
            if (indicatorWidth > 0)
            {
                var ir = new Rectangle(r.Left, r.Top, indicatorWidth, r.Height);
                g.FillRectangle(SystemBrushes.Control, ir);
                if (focused) TextRenderer.DrawText(g, "\u25B6", font, ir, SystemColors.ControlText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
            }
            if (checkWidth > 0) DrawCheck(g, new Rectangle(r.Left + indicatorWidth, r.Top, checkWidth, cellsHeight), IsRowSelected(handle) ? CheckState.Checked : CheckState.Unchecked);

            foreach (var l in layout)
            {
                var cr = new Rectangle(l.Left, r.Top, l.Width, cellsHeight);
                var col = l.Column;
                object value = GetRowCellValue(handle, col);
                string text = GetRowCellDisplayText(handle, col);
                var cellLayers = new List<AppearanceObject> { Appearance.Row, col.AppearanceCell };
                if (OptionsView.EnableAppearanceEvenRow && visibleIndex % 2 == 0) cellLayers.Add(Appearance.EvenRow);
                if (OptionsView.EnableAppearanceOddRow && visibleIndex % 2 == 1) cellLayers.Add(Appearance.OddRow);
                if (selected) cellLayers.Add(gridFocused ? Appearance.SelectedRow : Appearance.HideSelectionRow);
                if (focused && OptionsSelection.EnableAppearanceFocusedRow) cellLayers.Add(gridFocused ? Appearance.FocusedRow : Appearance.HideSelectionRow);
                if (focused && col == FocusedColumn && OptionsSelection.EnableAppearanceFocusedCell && gridFocused) cellLayers.Add(Appearance.FocusedCell);
                // The row's RowStyle appearance is merged last, so it overrides the selected and
                // focused appearances whether or not HighPriority is set. In the real grid, that
                // override happens only when HighPriority is true.
                cellLayers.Add(rs.Appearance);
                var a = Merge(cellLayers.ToArray());
                if (a.BackColor.IsEmpty && !stateBack.IsEmpty) a.BackColor = stateBack;
                var st = new RowCellStyleEventArgs(handle, col, value, a);
                RowCellStyle?.Invoke(this, st);
                var cell = new GridCellInfo(handle, col, cr, value, text);
                var ce = new RowCellCustomDrawEventArgs(cache, cr, st.Appearance, handle, col, value, text, cell,
                    ev => DefaultDrawCell(ev.Graphics, ev.Bounds, ev.Appearance, col, cell, ((RowCellCustomDrawEventArgs)ev).DisplayText, font, stateFore));
                CustomDrawCell?.Invoke(this, ce);
                if (!ce.Handled) DefaultDrawCell(g, cr, ce.Appearance, col, cell, ce.DisplayText, font, stateFore);
                if (OptionsView.ShowVerticalLines != DefaultBoolean.False)
                    using (var p = new Pen(lineColor)) g.DrawLine(p, cr.Right - 1, cr.Top, cr.Right - 1, cr.Bottom - 1);
            }

            int ph = PreviewHeight(handle);
            if (ph > 0)
            {
                var pr = new Rectangle(cellsLeft, r.Top + cellsHeight, r.Right - cellsLeft, ph);
                string ptext = string.IsNullOrEmpty(PreviewFieldName) ? "" : Convert.ToString(GetRowCellValue(handle, PreviewFieldName));
                var ct = new CalcPreviewTextEventArgs(handle, GetDataSourceRowIndex(handle), GetRow(handle), ptext);
                CalcPreviewText?.Invoke(this, ct);
                var pa = Merge(Appearance.Preview);
                var pe = new RowObjectCustomDrawEventArgs(cache, pr, pa, handle, null, null);
                CustomDrawRowPreview?.Invoke(this, pe);
                if (!pe.Handled)
                {
                    Fill(g, pe.Appearance, pr, Color.Empty);
                    DrawText(g, ct.PreviewText, pe.Appearance, pr, font, SystemColors.GrayText, HorzAlignment.Near);
                }
            }
            DrawDetails(g, handle, r, font, lineColor);
            if (OptionsView.ShowHorizontalLines != DefaultBoolean.False)
                using (var p = new Pen(lineColor)) g.DrawLine(p, r.Left, r.Bottom - 1, r.Right, r.Bottom - 1);
            // Any style other than None draws one rectangle across the whole row's cells. In the
            // real grid, the default CellFocus frames only the focused cell.
            if (focused && gridFocused && FocusRectStyle != DrawFocusRectStyle.None)
                ControlPaint.DrawFocusRectangle(g, new Rectangle(cellsLeft, r.Top, Math.Max(1, r.Right - cellsLeft - 1), cellsHeight - 1));
        }

        private void DefaultDrawCell(Graphics g, Rectangle r, AppearanceObject a, GridColumn col, GridCellInfo cell, string text, Font font, Color stateFore)
        {
            object value = cell.CellValue;
            Fill(g, a, r, Color.Empty);
            if (cell.ViewInfo is DevExpress.XtraEditors.ViewInfo.TextEditViewInfo tv && tv.ContextImage != null)
            {
                tv.Bounds = r;
                tv.CalcViewInfo();
                g.DrawImage(tv.ContextImage, tv.ContextImageBounds);
                r = tv.MaskBoxRect;
            }
            if (col.ColumnEdit is RepositoryItemCheckEdit ce) { DrawCheck(g, r, ce.CheckStateFromValue(value)); return; }
            if (col.ColumnEdit == null && value is bool b) { DrawCheck(g, r, b ? CheckState.Checked : CheckState.Unchecked); return; }
            var img = value as Image ?? (value is byte[] bytes && (col.ColumnEdit is RepositoryItemPictureEdit || col.ColumnEdit == null) ? ImageFromBytes(bytes) : null);
            if (img != null)
            {
                var ir = Rectangle.Inflate(r, -2, -2);
                float k = Math.Min(ir.Width / (float)img.Width, ir.Height / (float)img.Height);
                var sz = new Size(Math.Max(1, (int)(img.Width * k)), Math.Max(1, (int)(img.Height * k)));
                g.DrawImage(img, new Rectangle(ir.Left + (ir.Width - sz.Width) / 2, ir.Top + (ir.Height - sz.Height) / 2, sz.Width, sz.Height));
                return;
            }
            var align = IsNumeric(value) ? HorzAlignment.Far : HorzAlignment.Near;
            DrawText(g, text, a, r, font, stateFore.IsEmpty ? SystemColors.ControlText : stateFore, align);
        }

        private static Image ImageFromBytes(byte[] bytes)
        {
            try { using (var ms = new System.IO.MemoryStream(bytes)) return new Bitmap(Image.FromStream(ms)); }
            catch (ArgumentException) { return null; }
        }

        private static bool IsNumeric(object v)
        {
            return v is int || v is long || v is short || v is decimal || v is double || v is float || v is byte || v is uint || v is ulong;
        }

        private static void DrawCheck(Graphics g, Rectangle r, CheckState state)
        {
            int s = Math.Min(14, Math.Min(r.Width, r.Height) - 2);
            if (s <= 2) return;
            var b = new Rectangle(r.Left + (r.Width - s) / 2, r.Top + (r.Height - s) / 2, s, s);
            ControlPaint.DrawCheckBox(g, b, state == CheckState.Checked ? ButtonState.Checked | ButtonState.Flat : state == CheckState.Indeterminate ? ButtonState.Checked | ButtonState.Inactive | ButtonState.Flat : ButtonState.Flat);
        }

        private void DrawFooter(GraphicsCache cache, Font font)
        {
            var g = cache.Graphics;
            var fa = Merge(Appearance.FooterPanel);
            var fe = new RowObjectCustomDrawEventArgs(cache, footerRect, fa, GridControl.InvalidRowHandle, null, null);
            CustomDrawFooter?.Invoke(this, fe);
            if (!fe.Handled) Fill(g, fe.Appearance, footerRect, SystemColors.Control);
            foreach (var l in layout)
            {
                if (l.Column.Summary.Count == 0) continue;
                // Only the first summary item of a column is drawn. The real footer can show
                // several summary items for one column, one under another.
                var item = l.Column.Summary[0];
                if (item.SummaryType == SummaryItemType.None) continue;
                var r = new Rectangle(l.Left, footerRect.Top + 2, l.Width, footerRect.Height - 4);
                var a = Merge(Appearance.FooterPanel);
                var info = new FooterCellInfoArgs(item, l.Column, item.SummaryText, r);
                var e = new FooterCellCustomDrawEventArgs(cache, r, a, l.Column, info, null);
                CustomDrawFooterCell?.Invoke(this, e);
                if (e.Handled) continue;
                if (info.AllowDrawBackground) Fill(g, e.Appearance, r, Color.Empty);
                DrawText(g, info.DisplayText, e.Appearance, r, font, SystemColors.ControlText, HorzAlignment.Far);
            }
        }
        #endregion

        #region hit testing and input
        /// <summary>What lies at a point of the grid control.</summary>
        public GridHitInfo CalcHitInfo(Point pt)
        {
            var hi = new GridHitInfo { HitPoint = pt, View = this };
            if (GridControl == null) return hi;
            CalcLayout(GridControl.ViewArea());
            if (groupPanelRect.Contains(pt)) { hi.HitTest = GridHitTest.GroupPanel; return hi; }
            if (headerRect.Contains(pt))
            {
                hi.HitTest = GridHitTest.ColumnPanel;
                foreach (var l in layout) if (pt.X >= l.Left && pt.X < l.Left + l.Width) { hi.Column = l.Column; hi.HitTest = GridHitTest.Column; }
                if (checkWidth > 0 && pt.X >= headerRect.Left + indicatorWidth && pt.X < headerRect.Left + indicatorWidth + checkWidth) hi.HitTest = GridHitTest.ColumnPanel;
                return hi;
            }
            if (footerRect.Height > 0 && footerRect.Contains(pt))
            {
                hi.HitTest = GridHitTest.Footer;
                foreach (var l in layout) if (pt.X >= l.Left && pt.X < l.Left + l.Width) hi.Column = l.Column;
                return hi;
            }
            if (!rowsRect.Contains(pt)) return hi;
            int y = rowsRect.Top - ScrollOffset;
            foreach (var h in VisibleHandles)
            {
                int rh = RowHeightOf(h);
                if (pt.Y >= y && pt.Y < y + rh)
                {
                    hi.RowHandle = h;
                    if (h < 0)
                    {
                        hi.HitTest = GridHitTest.Row;
                        var g = GroupAt(h);
                        int bx = rowsRect.Left + indicatorWidth + checkWidth + g.Level * levelIndent;
                        if (pt.X >= bx && pt.X < bx + levelIndent) hi.HitTest = GridHitTest.RowGroupButton;
                        return hi;
                    }
                    if (pt.X < rowsRect.Left + indicatorWidth) { hi.HitTest = GridHitTest.RowIndicator; return hi; }
                    if (checkWidth > 0 && pt.X < rowsRect.Left + indicatorWidth + checkWidth) { hi.HitTest = GridHitTest.RowCell; hi.IsCheckBoxSelector = true; return hi; }
                    if (pt.Y >= y + RowHeightPx) { hi.HitTest = GridHitTest.RowPreview; return hi; }
                    hi.HitTest = GridHitTest.Row;
                    foreach (var l in layout) if (pt.X >= l.Left && pt.X < l.Left + l.Width) { hi.Column = l.Column; hi.HitTest = GridHitTest.RowCell; }
                    return hi;
                }
                y += rh;
            }
            hi.HitTest = GridHitTest.EmptyRow;
            return hi;
        }
        public GridHitInfo CalcHitInfo(int x, int y) { return CalcHitInfo(new Point(x, y)); }

        internal override void HandleMouseDown(MouseEventArgs e)
        {
            CloseEditor();
            var hi = CalcHitInfo(e.Location);
            base.HandleMouseDown(e);
            if (hi.HitTest == GridHitTest.Column && hi.Column != null && e.Button == MouseButtons.Left && OptionsCustomization.AllowSort && hi.Column.OptionsColumn.AllowSort)
            {
                var c = hi.Column;
                var next = c.SortOrder == ColumnSortOrder.Ascending ? ColumnSortOrder.Descending : ColumnSortOrder.Ascending;
                // A plain click clears the sort of the other ungrouped columns, and Shift keeps
                // them. Ctrl+click does not clear the clicked column's sort, as it does in the
                // real grid.
                if ((Control.ModifierKeys & Keys.Shift) == 0) foreach (GridColumn o in Columns) if (o != c && o.GroupIndex < 0) o.SetSortSilently(ColumnSortOrder.None, -1);
                c.SortOrder = next;
                OnSortChanged();
                return;
            }
            if (hi.HitTest == GridHitTest.ColumnPanel && CheckBoxColumnShown && e.Button == MouseButtons.Left)
            {
                if (SelectedRowsCount >= DataRowCount) ClearSelection(); else SelectAll();
                return;
            }
            if (!hi.InRow) return;
            int handle = hi.RowHandle;
            if (hi.HitTest == GridHitTest.RowGroupButton) { SetRowExpanded(handle, !GetRowExpanded(handle)); FocusedRowHandle = handle; return; }
            bool ctrl = (Control.ModifierKeys & Keys.Control) != 0, shift = (Control.ModifierKeys & Keys.Shift) != 0;
            int prev = FocusedRowHandle;
            bool cellWasFocused = prev == handle && hi.Column != null && hi.Column == FocusedColumn;
            if (hi.IsCheckBoxSelector) InvertRowSelection(handle);
            else if (MultiSelectEnabled && string.IsNullOrEmpty(CheckBoxSelectorFieldName) && !(CheckBoxColumnShown && !OptionsSelection.ResetSelectionClickOutsideCheckboxSelector))
            {
                if (shift && IsValidRowHandle(prev)) { ClearSelection(); SelectRange(prev, handle); }
                else if (ctrl) InvertRowSelection(handle);
                else { BeginSelection(); ClearSelection(); SelectRow(handle); EndSelection(); }
            }
            FocusedRowHandle = handle;
            if (hi.Column != null) FocusedColumn = hi.Column;
            if (handle >= 0 && e.Button == MouseButtons.Left) { dragRowHandle = handle; dragStart = e.Location; }
            if (hi.Column != null && handle >= 0)
                RowCellClick?.Invoke(this, new RowCellClickEventArgs(e, handle, hi.Column, GetRowCellValue(handle, hi.Column)));
            RowClick?.Invoke(this, new RowClickEventArgs(e, handle, hi));
            if (hi.Column != null && handle >= 0 && e.Button == MouseButtons.Left && !hi.IsCheckBoxSelector) ActivateCellEditor(handle, hi.Column, !cellWasFocused);
        }

        /// <summary>Rows dragged inside the view with a drag-and-drop behavior attached: DragOver while moving, DragDrop on release.</summary>
        internal override void HandleMouseMove(MouseEventArgs e)
        {
            base.HandleMouseMove(e);
            if (dragRowHandle == GridControl.InvalidRowHandle || e.Button != MouseButtons.Left) { dragRowHandle = GridControl.InvalidRowHandle; return; }
            if (dragBehavior == null)
            {
                if (Math.Abs(e.X - dragStart.X) <= SystemInformation.DragSize.Width && Math.Abs(e.Y - dragStart.Y) <= SystemInformation.DragSize.Height) return;
                var b = DevExpress.Utils.DragDrop.DragDropBehavior.GetAttached(this);
                if (b == null || !b.AllowDrag) { dragRowHandle = GridControl.InvalidRowHandle; return; }
                var start = new DevExpress.Utils.DragDrop.StartDragEventArgs { Source = this, Data = DraggedRows() };
                b.RaiseBeforeDragStart(start);
                if (start.Cancel) { dragRowHandle = GridControl.InvalidRowHandle; return; }
                CloseEditor();
                dragBehavior = b;
            }
            var over = new DevExpress.Utils.DragDrop.DragOverEventArgs { Source = this, Target = this, Data = DraggedRows(), Location = Control.MousePosition, KeyState = Control.ModifierKeys };
            var computed = DragOverGridEventArgs.GetDragOverGridEventArgs(over);
            over.Action = computed.Action; over.InsertType = computed.InsertType; over.InsertIndicatorLocation = computed.InsertIndicatorLocation; over.Cursor = computed.Cursor;
            dragBehavior.RaiseDragOver(over);
            lastDragOver = over;
            if (GridControl != null && over.Cursor != null) GridControl.Cursor = over.Cursor;
        }

        internal override void HandleMouseUp(MouseEventArgs e)
        {
            base.HandleMouseUp(e);
            var b = dragBehavior; var over = lastDragOver;
            dragBehavior = null; lastDragOver = null; dragRowHandle = GridControl.InvalidRowHandle;
            if (b == null || over == null) return;
            if (GridControl != null) GridControl.Cursor = Cursors.Default;
            var drop = new DevExpress.Utils.DragDrop.DragDropEventArgs
            {
                Source = this, Target = this, Data = over.Data, Action = over.Action, InsertType = over.InsertType, Location = Control.MousePosition, KeyState = Control.ModifierKeys
            };
            if (drop.Action != DevExpress.Utils.DragDrop.DragDropActions.None) b.RaiseDragDrop(drop);
            b.RaiseEndDragDrop(new DevExpress.Utils.DragDrop.EndDragEventArgs { Source = this, Target = this, Data = over.Data, Action = drop.Action });
            Invalidate();
        }

        private int[] DraggedRows()
        {
            var sel = GetSelectedRows();
            return Array.IndexOf(sel, dragRowHandle) >= 0 ? sel : new[] { dragRowHandle };
        }

        internal override void HandleDoubleClick(EventArgs e)
        {
            if (GridControl != null)
            {
                var hi = CalcHitInfo(GridControl.PointToClient(Control.MousePosition));
                if (hi.InGroupRow && hi.HitTest != GridHitTest.RowGroupButton) SetRowExpanded(hi.RowHandle, !GetRowExpanded(hi.RowHandle));
            }
            base.HandleDoubleClick(e);
        }

        internal override void HandleKeyDown(KeyEventArgs e)
        {
            base.HandleKeyDown(e);
            if (e.Handled) return;
            int page = Math.Max(1, rowsRect.Height / Math.Max(1, RowHeightPx));
            switch (e.KeyCode)
            {
                case Keys.Down: MoveBy(1); e.Handled = true; break;
                case Keys.Up: MoveBy(-1); e.Handled = true; break;
                case Keys.PageDown: MoveBy(page); e.Handled = true; break;
                case Keys.PageUp: MoveBy(-page); e.Handled = true; break;
                case Keys.Home: if (e.Control) { MoveFirst(); e.Handled = true; } break;
                case Keys.End: if (e.Control) { MoveLast(); e.Handled = true; } break;
                case Keys.Left:
                case Keys.Right:
                    if (IsGroupRow(FocusedRowHandle)) { SetRowExpanded(FocusedRowHandle, e.KeyCode == Keys.Right); e.Handled = true; }
                    else MoveColumn(e.KeyCode == Keys.Right ? 1 : -1);
                    break;
                case Keys.Add: if (IsGroupRow(FocusedRowHandle)) { SetRowExpanded(FocusedRowHandle, true); e.Handled = true; } break;
                case Keys.Subtract: if (IsGroupRow(FocusedRowHandle)) { SetRowExpanded(FocusedRowHandle, false); e.Handled = true; } break;
                case Keys.Space:
                    if (CheckBoxColumnShown && FocusedRowHandle >= 0) { InvertRowSelection(FocusedRowHandle); e.Handled = true; }
                    break;
                case Keys.Enter:
                case Keys.F2:
                    if (FocusedRowHandle >= 0 && FocusedColumn != null) ActivateCellEditor(FocusedRowHandle, FocusedColumn, false);
                    break;
            }
        }

        private void MoveColumn(int delta)
        {
            if (layout.Count == 0) return;
            int i = layout.FindIndex(l => l.Column == FocusedColumn);
            i = Math.Max(0, Math.Min(layout.Count - 1, (i < 0 ? 0 : i) + delta));
            FocusedColumn = layout[i].Column;
        }

        /// <summary>The editor settings of a cell after CustomRowCellEdit.</summary>
        public RepositoryItem GetRowCellRepositoryItem(int rowHandle, GridColumn column)
        {
            // When the column has no ColumnEdit and no handler sets one, this returns null. The
            // real grid returns the default editor item for the cell's value type.
            var item = column?.ColumnEdit;
            if (CustomRowCellEdit != null && column != null)
            {
                var e = new CustomRowCellEditEventArgs(rowHandle, column, item);
                CustomRowCellEdit(this, e);
                item = e.RepositoryItem;
            }
            return item;
        }

        /// <summary>Opens the cell's editor over it when the view and the column allow editing: check boxes toggle at once; other editors
        /// open on a click of the focused cell (at once with EditorShowMode.MouseDown).</summary>
        private void ActivateCellEditor(int handle, GridColumn column, bool firstClick)
        {
            if (!EditingAllowed || column.ReadOnly || GridControl == null) return;
            var item = GetRowCellRepositoryItem(handle, column);
            var value = GetRowCellValue(handle, column);
            bool check = item is RepositoryItemCheckEdit || item == null && value is bool;
            if (firstClick && !check && OptionsBehavior.EditorShowMode != EditorShowMode.MouseDown) return;
            if (!RaiseShowingEditor()) return;
            // Check cells flip their value at once and leave no editor open, even when the call
            // comes from ShowEditor, Enter or F2 with firstClick false. The real grid opens a
            // check editor there without changing the value.
            if (check)
            {
                var edit = item == null ? new CheckEdit() : item.CreateEditor();
                edit.EditValue = value is DBNull ? null : value;
                if (edit is CheckEdit ce) ce.Checked = !ce.Checked;
                SetRowCellValue(handle, column, edit.EditValue);
                edit.Dispose();
                return;
            }
            var l = layout.Find(x => x.Column == column);
            if (l == null) return;
            int vi = GetVisibleIndex(handle), y = rowsRect.Top - ScrollOffset, i = 0;
            foreach (var h in VisibleHandles) { if (i == vi) break; y += RowHeightOf(h); i++; }
            activeEditor = item != null ? item.CreateEditor() : new TextEdit();
            editorRowHandle = handle; editorColumn = column;
            activeEditor.EditValue = value is DBNull ? null : value;
            activeEditor.Bounds = new Rectangle(l.Left, y, l.Width, RowHeightPx);
            activeEditor.KeyDown += EditorKeyDown;
            activeEditor.Leave += (s, e) => CloseEditor();
            GridControl.Controls.Add(activeEditor);
            activeEditor.BringToFront();
            activeEditor.Focus();
            RaiseShownEditor();
        }

        private void EditorKeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter) { CloseEditor(); GridControl?.Focus(); e.Handled = true; }
            else if (e.KeyCode == Keys.Escape) { HideEditor(); GridControl?.Focus(); e.Handled = true; }
        }

        public override BaseEdit ActiveEditor => activeEditor;
        public bool IsEditing => activeEditor != null;
        /// <summary>
        /// This is the editor's text as a read-only string. The real EditingValue is the editor's
        /// value as an object, and it can be set.
        /// </summary>
        public string EditingValue => activeEditor?.Text;

        /// <summary>Writes the open editor's value into its cell.</summary>
        public override bool PostEditor()
        {
            // This always returns true, and a value is written without validation. The real
            // PostEditor returns false when the value fails validation.
            if (activeEditor == null) return true;
            var v = activeEditor.EditValue;
            if (!Equals(v, GetRowCellValue(editorRowHandle, editorColumn))) SetRowCellValue(editorRowHandle, editorColumn, v);
            return true;
        }
        public override void ShowEditor() { if (FocusedColumn != null && FocusedRowHandle >= 0) ActivateCellEditor(FocusedRowHandle, FocusedColumn, false); }
        public override void HideEditor()
        {
            if (activeEditor == null) return;
            var e = activeEditor; activeEditor = null;
            e.Parent?.Controls.Remove(e);
            e.Dispose();
            RaiseHiddenEditor();
            Invalidate();
        }
        public override void CloseEditor() { if (activeEditor == null) return; PostEditor(); HideEditor(); }
        #endregion
    }

    public partial class RowEventArgs : EventArgs
    {
        public RowEventArgs(int rowHandle) { RowHandle = rowHandle; }
        public int RowHandle { get; private set; }
    }
    public delegate void RowEventHandler(object sender, RowEventArgs e);

    /// <summary>A click on a row: the mouse data, the row and what was hit.</summary>
    public partial class RowClickEventArgs : DXMouseEventArgs
    {
        public RowClickEventArgs(MouseEventArgs me, int rowHandle, GridHitInfo hitInfo) : base(me.Button, me.Clicks, me.X, me.Y, me.Delta)
        {
            RowHandle = rowHandle; HitInfo = hitInfo;
        }
        public int RowHandle { get; private set; }
        public GridHitInfo HitInfo { get; private set; }
    }
    public delegate void RowClickEventHandler(object sender, RowClickEventArgs e);

    public partial class RowCellClickEventArgs : DXMouseEventArgs
    {
        public RowCellClickEventArgs(MouseEventArgs me, int rowHandle, GridColumn column, object cellValue) : base(me.Button, me.Clicks, me.X, me.Y, me.Delta)
        {
            RowHandle = rowHandle; Column = column; CellValue = cellValue;
        }
        public int RowHandle { get; private set; }
        public GridColumn Column { get; private set; }
        public object CellValue { get; private set; }
    }
    public delegate void RowCellClickEventHandler(object sender, RowCellClickEventArgs e);

    public partial class RowStyleEventArgs : EventArgs
    {
        public RowStyleEventArgs(int rowHandle, AppearanceObject appearance) { RowHandle = rowHandle; Appearance = appearance; }
        public int RowHandle { get; private set; }
        public AppearanceObject Appearance { get; private set; }
        public bool HighPriority { get; set; }
    }
    public delegate void RowStyleEventHandler(object sender, RowStyleEventArgs e);

    public partial class RowCellStyleEventArgs : EventArgs
    {
        public RowCellStyleEventArgs(int rowHandle, GridColumn column, object cellValue, AppearanceObject appearance)
        {
            RowHandle = rowHandle; Column = column; CellValue = cellValue; Appearance = appearance;
        }
        public int RowHandle { get; private set; }
        public GridColumn Column { get; private set; }
        public object CellValue { get; private set; }
        public AppearanceObject Appearance { get; private set; }
    }
    public delegate void RowCellStyleEventHandler(object sender, RowCellStyleEventArgs e);

    public partial class ColumnHeaderCustomDrawEventArgs : CustomDrawEventArgs
    {
        public ColumnHeaderCustomDrawEventArgs(GraphicsCache cache, Rectangle bounds, AppearanceObject appearance, GridColumn column, Action<CustomDrawEventArgs> defaultDraw)
            : base(cache, bounds, appearance, defaultDraw) { Column = column; }
        public GridColumn Column { get; private set; }
        /// <summary>
        /// This returns the column itself. In the real grid, Info is a GridColumnInfoArgs that
        /// describes the header's drawing state.
        /// </summary>
        public object Info => Column;
    }
    public delegate void ColumnHeaderCustomDrawEventHandler(object sender, ColumnHeaderCustomDrawEventArgs e);

    public partial class FooterCellCustomDrawEventArgs : CustomDrawEventArgs
    {
        public FooterCellCustomDrawEventArgs(GraphicsCache cache, Rectangle bounds, AppearanceObject appearance, GridColumn column, FooterCellInfoArgs info, Action<CustomDrawEventArgs> defaultDraw)
            : base(cache, bounds, appearance, defaultDraw) { Column = column; Info = info; }
        public GridColumn Column { get; private set; }
        public FooterCellInfoArgs Info { get; private set; }
        /// <summary>
        /// This is fixed at InvalidRowHandle, because only the view's footer is drawn here. In the
        /// real grid, a group footer cell reports its group row's handle.
        /// </summary>
        public int RowHandle => GridControl.InvalidRowHandle;
    }
    public delegate void FooterCellCustomDrawEventHandler(object sender, FooterCellCustomDrawEventArgs e);

    public partial class CalcPreviewTextEventArgs : EventArgs
    {
        public CalcPreviewTextEventArgs(int rowHandle, int dataSourceRowIndex, object row, string previewText)
        {
            RowHandle = rowHandle; DataSourceRowIndex = dataSourceRowIndex; Row = row; PreviewText = previewText;
        }
        public int RowHandle { get; private set; }
        public int DataSourceRowIndex { get; private set; }
        public object Row { get; private set; }
        public string PreviewText { get; set; }
    }
    public delegate void CalcPreviewTextEventHandler(object sender, CalcPreviewTextEventArgs e);

    public partial class CustomRowCellEditEventArgs : EventArgs
    {
        public CustomRowCellEditEventArgs(int rowHandle, GridColumn column, RepositoryItem repositoryItem) { RowHandle = rowHandle; Column = column; RepositoryItem = repositoryItem; }
        public int RowHandle { get; private set; }
        public GridColumn Column { get; private set; }
        public RepositoryItem RepositoryItem { get; set; }
    }
    public delegate void CustomRowCellEditEventHandler(object sender, CustomRowCellEditEventArgs e);

    /// <summary>A drag over a grid view: where the dragged rows would go (before or after the row under the cursor).</summary>
    public partial class DragOverGridEventArgs : DevExpress.Utils.DragDrop.DragOverEventArgs
    {
        public GridHitInfo HitInfo { get; private set; }
        public int DropRowHandle => HitInfo?.RowHandle ?? GridControl.InvalidRowHandle;

        /// <summary>Works out, from the drag's target view and cursor, where the rows would drop.</summary>
        public static DragOverGridEventArgs GetDragOverGridEventArgs(DevExpress.Utils.DragDrop.DragOverEventArgs e)
        {
            var r = new DragOverGridEventArgs { Source = e.Source, Target = e.Target, Data = e.Data, KeyState = e.KeyState, Location = e.Location };
            var view = e.Target as GridView;
            r.Action = DevExpress.Utils.DragDrop.DragDropActions.None;
            r.InsertType = DevExpress.Utils.DragDrop.InsertType.None;
            r.Cursor = Cursors.No;
            if (view?.GridControl == null) return r;
            var pt = view.GridControl.PointToClient(Control.MousePosition);
            var hi = view.CalcHitInfo(pt);
            r.HitInfo = hi;
            if (hi.InDataRow)
            {
                var b = view.RowBounds(hi.RowHandle);
                bool before = pt.Y < b.Top + b.Height / 2;
                r.InsertType = before ? DevExpress.Utils.DragDrop.InsertType.Before : DevExpress.Utils.DragDrop.InsertType.After;
                r.InsertIndicatorLocation = new Rectangle(b.Left, before ? b.Top : b.Bottom - 1, b.Width, 2);
                r.Action = (e.KeyState & Keys.Control) != 0 ? DevExpress.Utils.DragDrop.DragDropActions.Copy : DevExpress.Utils.DragDrop.DragDropActions.Move;
                r.Cursor = Cursors.Default;
            }
            return r;
        }
    }

    partial class GridView
    {
        /// <summary>Where a shown row lies on the grid control.</summary>
        internal Rectangle RowBounds(int rowHandle)
        {
            if (GridControl == null) return Rectangle.Empty;
            var area = GridControl.ViewArea();
            CalcLayout(area);
            int y = rowsRect.Top - ScrollOffset;
            foreach (var h in VisibleHandles) { int rh = RowHeightOf(h); if (h == rowHandle) return new Rectangle(area.Left, y, area.Width, rh); y += rh; }
            return Rectangle.Empty;
        }
        internal override List<string[]> PrintLines()
        {
            if (OptionsPrint.ExpandAllGroups && GroupCount > 0) ExpandAllGroups();
            var lines = base.PrintLines();
            if (!OptionsPrint.PrintDetails || lines.Count == 0) return lines;
            var res = new List<string[]> { lines[0] };
            int next = 1;
            foreach (var h in VisibleHandles)
            {
                if (next < lines.Count) res.Add(lines[next++]);
                res.AddRange(DetailPrintLines(h));
            }
            return res;
        }
    }
}

namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    public enum GridHitTest
    {
        None, ColumnButton, ColumnEdge, ColumnPanel, Column, ColumnFilterButton, RowIndicator, RowGroupButton, Row, RowCell, RowEdge,
        RowPreview, EmptyRow, GroupPanel, GroupPanelColumn, Footer, CellButton, RowFooter, MasterTabPageHeader, FilterPanel
    }

    /// <summary>What a point of a grid view lies on.</summary>
    public partial class GridHitInfo
    {
        public GridHitTest HitTest { get; internal set; }
        public Point HitPoint { get; internal set; }
        public int RowHandle { get; internal set; } = GridControl.InvalidRowHandle;
        public DevExpress.XtraGrid.Columns.GridColumn Column { get; internal set; }
        public GridView View { get; internal set; }
        internal bool IsCheckBoxSelector { get; set; }
        public bool IsValid => HitTest != GridHitTest.None;
        public bool InRow => RowHandle != GridControl.InvalidRowHandle && (HitTest == GridHitTest.Row || HitTest == GridHitTest.RowCell || HitTest == GridHitTest.RowIndicator || HitTest == GridHitTest.RowGroupButton || HitTest == GridHitTest.RowPreview);
        public bool InRowCell => HitTest == GridHitTest.RowCell && Column != null;
        public bool InDataRow => InRow && RowHandle >= 0;
        public bool InGroupRow => InRow && RowHandle < 0;
        public bool InColumn => HitTest == GridHitTest.Column;
        public bool InColumnPanel => HitTest == GridHitTest.Column || HitTest == GridHitTest.ColumnPanel;
        public bool InFooter => HitTest == GridHitTest.Footer;
        public bool InGroupPanel => HitTest == GridHitTest.GroupPanel || HitTest == GridHitTest.GroupPanelColumn;
        /// <summary>
        /// This is true for a hit on a group row. In the real grid, InGroupColumn means a column
        /// header shown in the group panel, and GroupPanelColumn is never produced here.
        /// </summary>
        public bool InGroupColumn => InGroupRow;
    }

    /// <summary>A cell as drawn: its row, column, bounds, value and its editor's drawing state (a context image set there is drawn before the text).</summary>
    public partial class GridCellInfo
    {
        public GridCellInfo(int rowHandle, DevExpress.XtraGrid.Columns.GridColumn column, Rectangle bounds, object cellValue, string displayText)
        {
            RowHandle = rowHandle; Column = column; Bounds = bounds; CellValue = cellValue;
            // This is always a text editor's view info, even for check, picture or other editors.
            // The real grid builds the view info that matches the cell's editor type.
            ViewInfo = new DevExpress.XtraEditors.ViewInfo.TextEditViewInfo(column.ColumnEdit ?? new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit())
            { Bounds = bounds, DisplayText = displayText, EditValue = cellValue };
        }
        public DevExpress.XtraEditors.ViewInfo.BaseEditViewInfo ViewInfo { get; private set; }
        public int RowHandle { get; private set; }
        public DevExpress.XtraGrid.Columns.GridColumn Column { get; private set; }
        public Rectangle Bounds { get; private set; }
        public object CellValue { get; private set; }
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    /// <summary>A footer cell as drawn: its summary, text and whether its background is filled.</summary>
    public partial class FooterCellInfoArgs
    {
        public FooterCellInfoArgs(GridSummaryItem summaryItem, DevExpress.XtraGrid.Columns.GridColumn column, string displayText, Rectangle bounds)
        {
            SummaryItem = summaryItem; Column = column; DisplayText = displayText; Bounds = bounds;
        }
        public GridSummaryItem SummaryItem { get; private set; }
        public DevExpress.XtraGrid.Columns.GridColumn Column { get; private set; }
        public string DisplayText { get; set; }
        public Rectangle Bounds { get; private set; }
        public bool AllowDrawBackground { get; set; } = true;
        public object Value => SummaryItem?.SummaryValue;
    }
}

// Stand-in for DevExpress.XtraGrid.Columns: grid, tile and layout view columns, their options, sort infos and collections.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid.Columns
{
    public enum FixedStyle { None, Left, Right }

    /// <summary>What the user may do with a column.</summary>
    public partial class OptionsColumn
    {
        public bool AllowEdit { get; set; } = true;
        public bool ReadOnly { get; set; }
        public bool AllowFocus { get; set; } = true;
        public bool AllowSort { get; set; } = true;
        public DefaultBoolean AllowSortDefault { get; set; }
        public bool AllowGroup { get; set; } = true;
        public bool AllowMove { get; set; } = true;
        public bool AllowSize { get; set; } = true;
        public bool AllowShowHide { get; set; } = true;
        public bool FixedWidth { get; set; }
        public bool ShowCaption { get; set; } = true;
        public bool ShowInCustomizationForm { get; set; } = true;
        public bool ShowInExpressionEditor { get; set; } = true;
        public bool TabStop { get; set; } = true;
        public bool AllowIncrementalSearch { get; set; } = true;
        public bool AllowMerge { get; set; } = true;
        public bool Printable { get; set; } = true;
        public bool ImmediateUpdateRowPosition { get; set; } = true;
    }

    public partial class OptionsColumnFilter
    {
        public bool AllowFilter { get; set; } = true;
        public bool AllowAutoFilter { get; set; } = true;
        public bool ImmediateUpdateAutoFilter { get; set; } = true;
        public bool ImmediateUpdatePopupDateFilterOnCheck { get; set; } = true;
        public bool ShowEmptyDateFilter { get; set; }
    }

    public partial class OptionsColumnEditForm
    {
        public bool StartNewRow { get; set; }
        public bool Visible { get; set; } = true;
        public int ColumnSpan { get; set; } = 1;
        public int RowSpan { get; set; } = 1;
        public string Caption { get; set; } = "";
    }

    /// <summary>A column of a view: which field it shows, how, and where.</summary>
    [DesignTimeVisible(false), ToolboxItem(false)]
    public partial class GridColumn : Component
    {
        private string fieldName = "", caption;
        private int visibleIndex = -1, width = 75, groupIndex = -1, sortIndex = -1;
        private ColumnSortOrder sortOrder;
        private bool visible;

        public GridColumn()
        {
            Summary = new GridColumnSummaryItemCollection(this);
        }

        /// <summary>The view that holds the column.</summary>
        public ColumnView View { get; internal set; }
        public string Name { get; set; } = "";
        public object Tag { get; set; }
        public string FieldName { get => fieldName; set { fieldName = value ?? ""; OnChanged(); } }
        public string Caption { get => caption ?? fieldName; set { caption = value; OnChanged(); } }
        public string CustomizationCaption { get; set; } = "";
        public string ToolTip { get; set; } = "";
        public bool Visible
        {
            get => visible;
            set
            {
                if (visible == value) return;
                visible = value;
                if (!value) visibleIndex = -1;
                else if (visibleIndex < 0) visibleIndex = View == null ? 0 : View.NextVisibleIndex(this);
                View?.OnColumnLayoutChanged();
            }
        }
        /// <summary>The place among the shown columns; -1 hides the column.</summary>
        public int VisibleIndex
        {
            get => visibleIndex;
            set
            {
                visibleIndex = value < 0 ? -1 : value;
                visible = visibleIndex >= 0;
                View?.OnColumnLayoutChanged();
            }
        }
        public int AbsoluteIndex => View == null ? -1 : View.Columns.IndexOf(this);
        public int Width { get => width; set { width = Math.Max(value, MinWidth); OnChanged(); } }
        public int VisibleWidth => Width;
        public int MinWidth { get; set; } = 20;
        public int MaxWidth { get; set; }
        public FixedStyle Fixed { get; set; }
        /// <summary>The grouping level of the column; -1 when the view is not grouped by it.</summary>
        public int GroupIndex
        {
            get => groupIndex;
            set { if (groupIndex == value) return; groupIndex = value < 0 ? -1 : value; View?.OnGroupingChanged(this); }
        }
        public ColumnSortOrder SortOrder
        {
            get => sortOrder;
            set
            {
                if (sortOrder == value) return;
                sortOrder = value;
                if (value == ColumnSortOrder.None) sortIndex = -1;
                else if (sortIndex < 0) sortIndex = View == null ? 0 : View.NextSortIndex();
                View?.OnSortChanged();
            }
        }
        public int SortIndex
        {
            get => sortIndex;
            set
            {
                sortIndex = value < 0 ? -1 : value;
                if (sortIndex < 0) sortOrder = ColumnSortOrder.None;
                else if (sortOrder == ColumnSortOrder.None) sortOrder = ColumnSortOrder.Ascending;
                View?.OnSortChanged();
            }
        }
        public ColumnSortMode SortMode { get; set; }
        public ColumnFilterMode FilterMode { get; set; }
        public ColumnGroupInterval GroupInterval { get; set; }
        public UnboundColumnType UnboundType { get; set; }
        public string UnboundExpression { get; set; } = "";
        public DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum ShowButtonMode { get; set; }
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        /// <summary>The editor settings that show and edit the column's cells.</summary>
        public RepositoryItem ColumnEdit { get; set; }
        public RepositoryItem RealColumnEdit => ColumnEdit;
        public AppearanceObject AppearanceCell { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHeader { get; } = new AppearanceObject();
        public OptionsColumn OptionsColumn { get; } = new OptionsColumn();
        public OptionsColumnFilter OptionsFilter { get; } = new OptionsColumnFilter();
        public OptionsColumnEditForm OptionsEditForm { get; } = new OptionsColumnEditForm();
        public GridColumnImageOptions ImageOptions { get; } = new GridColumnImageOptions();
        public HorzAlignment ImageAlignment { get; set; }
        /// <summary>The summaries shown under the column.</summary>
        public GridColumnSummaryItemCollection Summary { get; private set; }
        /// <summary>The column's first summary; made when first read.</summary>
        public GridColumnSummaryItem SummaryItem
        {
            get
            {
                if (Summary.Count == 0) Summary.Add(new GridColumnSummaryItem(SummaryItemType.None, FieldName, ""));
                return Summary[0];
            }
        }
        /// <summary>The type of the column's values, read from the view's data.</summary>
        public Type ColumnType => View == null ? typeof(object) : View.GetColumnType(this);
        public bool ReadOnly => OptionsColumn.ReadOnly || !OptionsColumn.AllowEdit;

        internal int SortIndexRaw => sortIndex;
        internal void SetSortSilently(ColumnSortOrder order, int index) { sortOrder = order; sortIndex = order == ColumnSortOrder.None ? -1 : index; }
        internal void SetGroupSilently(int index) { groupIndex = index; }
        internal void SetVisibleSilently(int index) { visibleIndex = index; visible = index >= 0; }

        /// <summary>Groups the view by the column, after the columns it is already grouped by.</summary>
        public void Group() { if (groupIndex < 0) GroupIndex = View == null ? 0 : View.GroupedColumnsList().Count; }
        public void UnGroup() { GroupIndex = -1; }

        /// <summary>Widens the column to its widest shown text.</summary>
        public void BestFit() { View?.BestFitColumn(this); }
        public void ClearFilter() { FilterInfo = null; View?.OnFilterChanged(); }
        public ColumnFilterInfo FilterInfo { get; set; }

        protected void OnChanged() { View?.OnColumnLayoutChanged(); }
        public override string ToString() { return Caption; }
    }

    /// <summary>The image a column header shows and where.</summary>
    public partial class GridColumnImageOptions : ImageOptionsBase
    {
        public StringAlignment Alignment { get; set; } = StringAlignment.Near;
    }

    /// <summary>A column of a tile view; tile elements show its values.</summary>
    public partial class TileViewColumn : GridColumn { }

    /// <summary>A column of a layout view, shown on each card through its field.</summary>
    public partial class LayoutViewColumn : GridColumn
    {
        private DevExpress.XtraGrid.Views.Layout.LayoutViewField field;
        public DevExpress.XtraGrid.Views.Layout.LayoutViewField LayoutViewField
        {
            get => field;
            set { field = value; if (value != null) value.Column = this; }
        }
    }

    /// <summary>A column filter written in the view's criteria language ([Field] = 'x').</summary>
    public partial class ColumnFilterInfo
    {
        public ColumnFilterInfo() { }
        public ColumnFilterInfo(string filterString) { FilterString = filterString ?? ""; }
        public string FilterString { get; set; } = "";
    }

    /// <summary>The columns of a view.</summary>
    [ListBindable(false)]
    public partial class GridColumnCollection : CollectionBase, IEnumerable<GridColumn>
    {
        private readonly ColumnView view;
        public GridColumnCollection(ColumnView view) { this.view = view; }

        public ColumnView View => view;
        public GridColumn this[int index] => (GridColumn)List[index];
        /// <summary>The column of the given field name (or, failing that, of the given name).</summary>
        public GridColumn this[string fieldName] => ColumnByFieldName(fieldName) ?? ColumnByName(fieldName);

        public GridColumn ColumnByFieldName(string fieldName)
        {
            foreach (GridColumn c in List) if (string.Equals(c.FieldName, fieldName, StringComparison.Ordinal)) return c;
            foreach (GridColumn c in List) if (string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)) return c;
            return null;
        }
        public GridColumn ColumnByName(string name)
        {
            foreach (GridColumn c in List) if (c.Name == name) return c;
            return null;
        }

        public int Add(GridColumn column) { return List.Add(column); }
        /// <summary>A new hidden column of the given field.</summary>
        public GridColumn AddField(string fieldName)
        {
            var c = view == null ? new GridColumn() : view.CreateColumn();
            c.FieldName = fieldName; c.Name = "col" + fieldName;
            List.Add(c); return c;
        }
        /// <summary>A new shown column of the given field, placed after the shown ones.</summary>
        public GridColumn AddVisible(string fieldName) { var c = AddField(fieldName); c.Visible = true; return c; }
        public GridColumn AddVisible(string fieldName, string caption) { var c = AddVisible(fieldName); c.Caption = caption; return c; }
        public void AddRange(GridColumn[] columns) { foreach (var c in columns) if (c != null && !List.Contains(c)) List.Add(c); }
        public void Insert(int index, GridColumn column) { List.Insert(index, column); }
        public void Remove(GridColumn column) { if (List.Contains(column)) List.Remove(column); }
        public bool Contains(GridColumn column) { return List.Contains(column); }
        public int IndexOf(GridColumn column) { return List.IndexOf(column); }

        protected override void OnInsertComplete(int index, object value)
        {
            var c = (GridColumn)value;
            c.View = view;
            if (c.Visible && c.VisibleIndex < 0) c.SetVisibleSilently(view.NextVisibleIndex(c));
            view?.OnColumnsChanged();
        }
        protected override void OnRemoveComplete(int index, object value) { ((GridColumn)value).View = null; view?.OnColumnsChanged(); }
        protected override void OnClearComplete() { view?.OnColumnsChanged(); }
        protected override void OnClear() { foreach (GridColumn c in List) c.View = null; }

        IEnumerator<GridColumn> IEnumerable<GridColumn>.GetEnumerator() { foreach (GridColumn c in List) yield return c; }
    }

    /// <summary>A column and the order the view sorts it in.</summary>
    public partial class GridColumnSortInfo
    {
        public GridColumnSortInfo() { }
        public GridColumnSortInfo(GridColumn column, ColumnSortOrder sortOrder) { Column = column; SortOrder = sortOrder; }
        public GridColumn Column { get; set; }
        public ColumnSortOrder SortOrder { get; set; } = ColumnSortOrder.Ascending;
    }

    /// <summary>The sort columns of a view, first to last; kept in step with the columns' SortOrder.</summary>
    public partial class GridColumnSortInfoCollection : IEnumerable
    {
        private readonly ColumnView view;
        public GridColumnSortInfoCollection(ColumnView view) { this.view = view; }

        public GridColumnSortInfo this[int index] => view.SortedColumns()[index] is GridColumn c ? new GridColumnSortInfo(c, c.SortOrder) : null;
        public GridColumnSortInfo this[GridColumn column] => column != null && column.SortOrder != ColumnSortOrder.None ? new GridColumnSortInfo(column, column.SortOrder) : null;
        public int Count => view.SortedColumns().Count;
        /// <summary>The number of leading sort columns that group the rows.</summary>
        public int GroupCount => view.GroupedColumnsList().Count;

        public void Add(GridColumnSortInfo info) { if (info?.Column != null) Add(info.Column, info.SortOrder); }
        public void Add(GridColumn column, ColumnSortOrder order)
        {
            if (column == null) return;
            column.SetSortSilently(order, view.NextSortIndex());
            view.OnSortChanged();
        }
        public void AddRange(GridColumnSortInfo[] infos)
        {
            foreach (var i in infos) if (i?.Column != null) i.Column.SetSortSilently(i.SortOrder, view.NextSortIndex());
            view.OnSortChanged();
        }
        public void ClearAndAddRange(GridColumnSortInfo[] infos) { ClearSorting(); AddRange(infos); }
        public void ClearAndAddRange(GridColumnSortInfo[] infos, int groupCount)
        {
            ClearSorting();
            for (int i = 0; i < infos.Length; i++) if (i < groupCount && infos[i]?.Column != null) infos[i].Column.SetGroupSilently(i);
            AddRange(infos);
        }
        public void Remove(GridColumn column) { if (column != null) { column.SetSortSilently(ColumnSortOrder.None, -1); view.OnSortChanged(); } }
        public void Clear() { ClearSorting(); view.OnSortChanged(); }
        private void ClearSorting() { foreach (GridColumn c in view.Columns) if (c.GroupIndex < 0) c.SetSortSilently(ColumnSortOrder.None, -1); }
        public IEnumerator GetEnumerator()
        {
            var l = new List<GridColumnSortInfo>();
            foreach (var c in view.SortedColumns()) l.Add(new GridColumnSortInfo(c, c.SortOrder));
            return l.GetEnumerator();
        }
    }
}

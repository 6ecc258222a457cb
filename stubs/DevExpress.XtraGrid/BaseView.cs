// Stand-in for DevExpress.XtraGrid.Views.Base: the view base classes that hold a grid's rows (sorting, filtering, grouping, focus, selection) and their events.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Globalization;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid.Views.Base
{
    public enum ScrollVisibility { Auto, Always, Never }
    public enum ShowButtonModeEnum { Default, ShowAlways, ShowForFocusedRow, ShowForFocusedCell, ShowOnlyInEditor }
    public enum ShowFilterPanelMode { Default, ShowAlways, Never }
    public enum GridAnimationType { Default, AnimateAllContent, AnimateFocusedItem, NeverAnimate }

    /// <summary>The base of every view: the grid control it belongs to, its input events and scrolling.</summary>
    [DesignTimeVisible(false), ToolboxItem(false)]
    public abstract partial class BaseView : Component, ISupportInitialize
    {
        private GridControl gridControl;
        private int lockUpdate;

        public event EventHandler Click;
        public event EventHandler DoubleClick;
        public event KeyEventHandler KeyDown;
        public event KeyEventHandler KeyUp;
        public event KeyPressEventHandler KeyPress;
        public event MouseEventHandler MouseDown;
        public event MouseEventHandler MouseUp;
        public event MouseEventHandler MouseMove;
        public event EventHandler MouseLeave;
        public event EventHandler GotFocus;
        public event EventHandler LostFocus;
        public event EventHandler DataSourceChanged;
        public event EventHandler Layout;

        /// <summary>The grid control that shows the view.</summary>
        public GridControl GridControl
        {
            get => gridControl;
            set
            {
                if (gridControl == value) return;
                gridControl = value;
                if (value != null && !value.ViewCollection.Contains(this)) value.ViewCollection.Add(this);
                OnDataSourceChanged();
            }
        }
        public string Name { get; set; } = "";
        public object Tag { get; set; }
        public string ViewCaption { get; set; } = "";
        public BorderStyles BorderStyle { get; set; }
        public string PaintStyleName { get; set; } = "";
        public int DetailHeight { get; set; } = 350;
        public ScrollVisibility VertScrollVisibility { get; set; }
        public ScrollVisibility HorzScrollVisibility { get; set; }
        public bool IsFocusedView => gridControl != null && gridControl.IsFocused;
        public bool IsLoading => lockUpdate > 0;
        /// <summary>The data the view shows: its grid control's data source, a list source (a DataTable) as its list (the DataView).</summary>
        public object DataSource => gridControl?.DataSource is System.ComponentModel.IListSource lista ? lista.GetList() : gridControl?.DataSource;
        public DevExpress.Utils.Behaviors.BehaviorManager BehaviorManager { get; set; }

        /// <summary>Pixels scrolled from the top of the view's content.</summary>
        internal int ScrollOffset { get; set; }
        internal virtual int ScrollStep => 20;
        internal abstract int ContentHeight(Rectangle area);
        /// <summary>Writes an open in-place editor's value into its cell; true when nothing failed.</summary>
        public virtual bool PostEditor() { return true; }
        /// <summary>The open in-place editor, if any.</summary>
        public virtual DevExpress.XtraEditors.BaseEdit ActiveEditor => null;
        public virtual void CloseEditor() { PostEditor(); HideEditor(); }
        public virtual void ShowEditor() { }
        public virtual void HideEditor() { }
        internal abstract void Draw(GraphicsCache cache, Rectangle area);
        internal virtual void OnDataSourceChanged() { DataSourceChanged?.Invoke(this, EventArgs.Empty); }
        internal virtual void OnListChanged(ListChangedEventArgs e) { }
        internal virtual void EnsureData() { }

        internal virtual void HandleMouseDown(MouseEventArgs e) { MouseDown?.Invoke(this, e); }
        internal virtual void HandleMouseUp(MouseEventArgs e) { MouseUp?.Invoke(this, e); }
        internal virtual void HandleMouseMove(MouseEventArgs e) { MouseMove?.Invoke(this, e); }
        internal virtual void HandleMouseLeave() { MouseLeave?.Invoke(this, EventArgs.Empty); }
        internal virtual void HandleDoubleClick(EventArgs e) { DoubleClick?.Invoke(this, e); }
        internal virtual void HandleKeyDown(KeyEventArgs e) { KeyDown?.Invoke(this, e); }
        internal void RaiseClick(EventArgs e) { Click?.Invoke(this, e); }
        internal void RaiseKeyUp(KeyEventArgs e) { KeyUp?.Invoke(this, e); }
        internal void RaiseKeyPress(KeyPressEventArgs e) { KeyPress?.Invoke(this, e); }
        internal void RaiseGotFocus(EventArgs e) { GotFocus?.Invoke(this, e); }
        internal void RaiseLostFocus(EventArgs e) { LostFocus?.Invoke(this, e); }
        protected void RaiseLayout() { Layout?.Invoke(this, EventArgs.Empty); }

        public virtual void BeginInit() { lockUpdate++; }
        public virtual void EndInit() { if (lockUpdate > 0) lockUpdate--; LayoutChanged(); }
        public virtual void BeginUpdate() { lockUpdate++; }
        public virtual void EndUpdate() { if (lockUpdate > 0) lockUpdate--; LayoutChanged(); }
        public void BeginDataUpdate() { BeginUpdate(); }
        public void EndDataUpdate() { EndUpdate(); RefreshData(); }
        public virtual void RefreshData() { LayoutChanged(); }
        /// <summary>Recomputes the layout and redraws the view.</summary>
        public void LayoutChanged()
        {
            if (lockUpdate > 0) return;
            if (gridControl != null && gridControl.MainView == this) gridControl.RefreshLayout();
            RaiseLayout();
        }
        public void Invalidate() { if (gridControl != null && gridControl.MainView == this) gridControl.Invalidate(); }
        public void Focus() { gridControl?.Focus(); }

        /// <summary>Prints the view's rows: a page per screenful of text lines.</summary>
        public void ShowPrintPreview()
        {
            // Previews with a WinForms PrintPreviewDialog that draws plain text lines in this
            // stub, unlike DevExpress, which builds the view's preview through its XtraPrinting
            // library.
            using (var doc = CreatePrintDocument())
            using (var dlg = new PrintPreviewDialog { Document = doc, Width = 800, Height = 600 })
                dlg.ShowDialog(gridControl?.FindForm());
        }
        /// <summary>
        /// In this stub it opens the same plain WinForms dialog as ShowPrintPreview, while
        /// DevExpress opens a preview form with a ribbon.
        /// </summary>
        public void ShowRibbonPrintPreview() { ShowPrintPreview(); }
        public void Print() { using (var doc = CreatePrintDocument()) doc.Print(); }

        /// <summary>The lines a printout of the view shows.</summary>
        internal virtual List<string[]> PrintLines() { return new List<string[]>(); }

        private PrintDocument CreatePrintDocument()
        {
            var doc = new PrintDocument();
            var lines = PrintLines();
            int next = 0;
            doc.BeginPrint += (s, e) => next = 0;
            doc.PrintPage += (s, e) =>
            {
                var font = gridControl?.Font ?? Control.DefaultFont;
                float y = e.MarginBounds.Top, h = font.GetHeight(e.Graphics) + 2;
                while (next < lines.Count && y + h <= e.MarginBounds.Bottom)
                {
                    var cells = lines[next++];
                    float x = e.MarginBounds.Left, w = e.MarginBounds.Width / (float)Math.Max(1, cells.Length);
                    foreach (var c in cells)
                    {
                        e.Graphics.DrawString(c, font, Brushes.Black, new RectangleF(x, y, w, h));
                        x += w;
                    }
                    y += h;
                }
                e.HasMorePages = next < lines.Count;
            };
            return doc;
        }
    }

    /// <summary>A view of columns over a list of rows: reads and writes cells, sorts, filters, groups, focuses and selects rows.</summary>
    public abstract partial class ColumnView : BaseView
    {
        /// <summary>A group row: the rows below it share the value of its column.</summary>
        internal sealed class GroupNode
        {
            public int Handle;
            public int Level;
            public GridColumn Column;
            public object Value;
            public int Parent = GridControl.InvalidRowHandle;
            public readonly List<int> Children = new List<int>();
            public readonly List<int> DataRows = new List<int>();
            public string Key;
        }

        private IList list;
        private PropertyDescriptorCollection props;
        private bool dataDirty = true, building;
        private List<int> rows = new List<int>();
        private List<GroupNode> groups = new List<GroupNode>();
        private List<int> visible = new List<int>();
        private readonly HashSet<string> expandedGroups = new HashSet<string>();
        private readonly HashSet<object> selected = new HashSet<object>();
        private readonly Dictionary<object, Dictionary<string, object>> unbound = new Dictionary<object, Dictionary<string, object>>();
        private int focusedRowHandle = GridControl.InvalidRowHandle;
        private GridColumn focusedColumn;
        private int sortLock, selectionLock;
        private string activeFilterString = "", findFilterText = "";

        protected ColumnView()
        {
            Columns = new GridColumnCollection(this);
            SortInfo = new GridColumnSortInfoCollection(this);
            ActiveFilter = new ViewFilter(this);
        }

        public event FocusedRowChangedEventHandler FocusedRowChanged;
        public event FocusedColumnChangedEventHandler FocusedColumnChanged;
        public event CellValueChangedEventHandler CellValueChanged;
        public event CellValueChangedEventHandler CellValueChanging;
        public event CustomColumnDisplayTextEventHandler CustomColumnDisplayText;
        public event DevExpress.Data.SelectionChangedEventHandler SelectionChanged;
        public event CancelEventHandler ShowingEditor;
        public event EventHandler ShownEditor;
        public event EventHandler HiddenEditor;
        public event EventHandler ColumnFilterChanged;
        public event EventHandler StartSorting;
        public event EventHandler EndSorting;
        public event InitNewRowEventHandler InitNewRow;
        public event RowObjectEventHandler RowUpdated;
        public event EventHandler RowCountChanged;

        public GridColumnCollection Columns { get; private set; }
        public GridColumnSortInfoCollection SortInfo { get; private set; }
        public ViewFilter ActiveFilter { get; private set; }
        public bool ActiveFilterEnabled { get; set; } = true;
        /// <summary>A filter in the criteria language, e.g. "[fechada] = 0 AND [bloqueio] = 0".</summary>
        public string ActiveFilterString
        {
            get => activeFilterString;
            set { activeFilterString = value ?? ""; OnFilterChanged(); }
        }
        /// <summary>Rows are kept whose shown text holds this text in any shown column.</summary>
        public string FindFilterText
        {
            get => findFilterText;
            set { findFilterText = value ?? ""; OnFilterChanged(); }
        }
        public void ApplyFindFilter(string text) { FindFilterText = text; }

        /// <summary>The view's selection options; each view kind holds its own derived options object.</summary>
        public ColumnViewOptionsSelection OptionsSelection => SelectionOptions;
        internal abstract ColumnViewOptionsSelection SelectionOptions { get; }
        internal bool MultiSelectEnabled => SelectionOptions.MultiSelect;
        internal virtual bool EditingAllowed => true;
        internal virtual string CheckBoxSelectorFieldName => "";
        internal virtual bool AutoPopulate => true;
        internal virtual GridSummaryItem[] GroupSummaryItems => new GridSummaryItem[0];
        internal virtual GroupSummarySortInfoCollection GroupSortInfos => null;
        internal virtual bool GroupsExpandedByDefault => false;

        /// <summary>Makes a column of the kind this view holds.</summary>
        public virtual GridColumn CreateColumn() { return new GridColumn(); }

        #region data
        internal IList List { get { EnsureData(); return list; } }

        internal override void OnDataSourceChanged()
        {
            list = null; props = null; dataDirty = true;
            selected.Clear(); unbound.Clear();
            if (GridControl != null && Columns.Count == 0 && AutoPopulate && ResolveSource() != null) PopulateColumns();
            EnsureData();
            int prev = focusedRowHandle;
            focusedRowHandle = DataRowCount > 0 ? GetVisibleRowHandle(0) : GridControl.InvalidRowHandle;
            if (prev != focusedRowHandle) RaiseFocusedRowChanged(prev, focusedRowHandle);
            base.OnDataSourceChanged();
            LayoutChanged();
        }

        internal override void OnListChanged(ListChangedEventArgs e)
        {
            if (e.ListChangedType == ListChangedType.PropertyDescriptorChanged || e.ListChangedType == ListChangedType.PropertyDescriptorAdded ||
                e.ListChangedType == ListChangedType.PropertyDescriptorDeleted) props = null;
            if (e.ListChangedType == ListChangedType.Reset) list = null;
            dataDirty = true;
        }

        private IList ResolveSource()
        {
            return GridControl == null ? null : GridControl.ResolvedList();
        }

        /// <summary>Re-reads the rows when the list or the sort, filter or grouping changed.</summary>
        internal override void EnsureData()
        {
            if (!dataDirty || building) return;
            building = true;
            try
            {
                int oldCount = rows.Count;
                if (list == null) { list = ResolveSource(); props = null; }
                rows = new List<int>();
                groups = new List<GroupNode>();
                visible = new List<int>();
                if (list != null)
                {
                    var idx = new List<int>(list.Count);
                    for (int i = 0; i < list.Count; i++) idx.Add(i);
                    idx = ApplyFilters(idx);
                    SortRows(idx);
                    BuildGroups(idx);
                }
                dataDirty = false;
                if (focusedRowHandle != GridControl.InvalidRowHandle && !IsValidRowHandleCore(focusedRowHandle))
                {
                    int prev = focusedRowHandle;
                    focusedRowHandle = rows.Count > 0 ? (focusedRowHandle >= 0 ? rows.Count - 1 : GetVisibleRowHandleCore(0)) : GridControl.InvalidRowHandle;
                    RaiseFocusedRowChanged(prev, focusedRowHandle);
                }
                else if (focusedRowHandle == GridControl.InvalidRowHandle && rows.Count > 0 && oldCount == 0 && visible.Count > 0)
                {
                    focusedRowHandle = visible[0];
                    RaiseFocusedRowChanged(GridControl.InvalidRowHandle, focusedRowHandle);
                }
                if (oldCount != rows.Count) RowCountChanged?.Invoke(this, EventArgs.Empty);
            }
            finally { building = false; }
        }

        private void MarkDirty() { dataDirty = true; LayoutChanged(); }

        /// <summary>The properties (fields) of the list's rows.</summary>
        internal PropertyDescriptorCollection Properties
        {
            get
            {
                if (props != null) return props;
                var l = list ?? ResolveSource();
                if (l is ITypedList tl) props = tl.GetItemProperties(null);
                else if (l != null && l.Count > 0 && l[0] != null) props = TypeDescriptor.GetProperties(l[0]);
                else if (l != null)
                {
                    var t = ListItemType(l);
                    props = t == null ? PropertyDescriptorCollection.Empty : TypeDescriptor.GetProperties(t);
                }
                return props ?? PropertyDescriptorCollection.Empty;
            }
        }

        private static Type ListItemType(IList l)
        {
            foreach (var i in l.GetType().GetInterfaces())
                if (i.IsGenericType && i.GetGenericTypeDefinition() == typeof(IList<>)) return i.GetGenericArguments()[0];
            return null;
        }

        /// <summary>Makes a shown column for each field of the data source.</summary>
        public void PopulateColumns()
        {
            var p = Properties;
            BeginUpdate();
            try
            {
                Columns.Clear();
                foreach (PropertyDescriptor d in p)
                {
                    // A DataTable's relations are listed as child lists: their rows show as details, not as a column.
                    if (!d.IsBrowsable || typeof(IBindingList).IsAssignableFrom(d.PropertyType)) continue;
                    var c = CreateColumn();
                    c.FieldName = d.Name; c.Caption = d.DisplayName; c.Name = "col" + d.Name;
                    Columns.Add(c);
                    c.Visible = true;
                }
            }
            finally { EndUpdate(); }
        }
        /// <summary>
        /// The dataSource argument is ignored in this stub: columns always come from the grid
        /// control's own data source. DevExpress builds the columns from the data source passed in.
        /// </summary>
        public void PopulateColumns(object dataSource) { PopulateColumns(); }

        internal static object RowKey(object item) { return item is DataRowView v ? v.Row : item; }

        /// <summary>The value of a field in a row object of the list.</summary>
        internal object GetItemValue(object item, string field)
        {
            if (item == null || string.IsNullOrEmpty(field)) return null;
            if (item is DataRowView drv)
            {
                if (drv.Row.Table.Columns.Contains(field)) return drv.Row.RowState == DataRowState.Detached || drv.Row.RowState == DataRowState.Deleted ? drv[field] : drv.Row[field];
            }
            else if (item is DataRow dr)
            {
                if (dr.Table.Columns.Contains(field)) return dr.RowState == DataRowState.Deleted ? dr[field, DataRowVersion.Original] : dr[field];
            }
            else if (item is IDictionary dict)
            {
                if (dict.Contains(field)) return dict[field];
            }
            else
            {
                var d = Properties.Find(field, true) ?? TypeDescriptor.GetProperties(item).Find(field, true);
                if (d != null) return d.GetValue(item);
            }
            return unbound.TryGetValue(RowKey(item), out var values) && values.TryGetValue(field, out var v) ? v : null;
        }

        /// <summary>Writes a field of a row object, converting the value to the field's type.</summary>
        internal void SetItemValue(object item, string field, object value)
        {
            if (item == null || string.IsNullOrEmpty(field)) return;
            DataRow row = item is DataRowView drv ? drv.Row : item as DataRow;
            if (row != null && row.Table.Columns.Contains(field))
            {
                var col = row.Table.Columns[field];
                row[field] = ConvertTo(value, col.DataType) ?? DBNull.Value;
                return;
            }
            if (item is IDictionary dict) { dict[field] = value; return; }
            if (row == null)
            {
                var d = Properties.Find(field, true) ?? TypeDescriptor.GetProperties(item).Find(field, true);
                if (d != null && !d.IsReadOnly) { d.SetValue(item, ConvertTo(value, d.PropertyType)); return; }
            }
            var key = RowKey(item);
            if (!unbound.TryGetValue(key, out var values)) unbound[key] = values = new Dictionary<string, object>();
            values[field] = value;
        }

        internal static object ConvertTo(object value, Type type)
        {
            if (value == null || value is DBNull) return null;
            var t = Nullable.GetUnderlyingType(type) ?? type;
            if (t == typeof(object) || t.IsInstanceOfType(value)) return value;
            if (value is string s && s.Length == 0 && t != typeof(string)) return null;
            if (t.IsEnum) return Enum.ToObject(t, Convert.ChangeType(value, Enum.GetUnderlyingType(t), CultureInfo.CurrentCulture));
            if (value is IConvertible) return Convert.ChangeType(value, t, CultureInfo.CurrentCulture);
            var conv = TypeDescriptor.GetConverter(t);
            return conv.CanConvertFrom(value.GetType()) ? conv.ConvertFrom(value) : value;
        }

        /// <summary>The type of a column's values.</summary>
        internal Type GetColumnType(GridColumn column)
        {
            var l = List;
            if (l is DataView dv && dv.Table.Columns.Contains(column.FieldName)) return dv.Table.Columns[column.FieldName].DataType;
            var d = Properties.Find(column.FieldName, true);
            if (d != null) return d.PropertyType;
            switch (column.UnboundType)
            {
                case UnboundColumnType.Integer: return typeof(int);
                case UnboundColumnType.Decimal: return typeof(decimal);
                case UnboundColumnType.DateTime: return typeof(DateTime);
                case UnboundColumnType.String: return typeof(string);
                case UnboundColumnType.Boolean: return typeof(bool);
            }
            return typeof(object);
        }

        private List<int> ApplyFilters(List<int> idx)
        {
            var filters = new List<string>();
            if (ActiveFilterEnabled)
            {
                if (!string.IsNullOrWhiteSpace(activeFilterString)) filters.Add(activeFilterString);
                if (!string.IsNullOrWhiteSpace(ActiveFilter.NonColumnFilter)) filters.Add(ActiveFilter.NonColumnFilter);
                foreach (GridColumn c in Columns) if (c.FilterInfo != null && !string.IsNullOrWhiteSpace(c.FilterInfo.FilterString)) filters.Add(c.FilterInfo.FilterString);
            }
            if (filters.Count > 0)
            {
                var keep = EvaluateCriteria(idx, "(" + string.Join(") AND (", filters) + ")");
                idx = idx.FindAll(i => keep.Contains(i));
            }
            if (!string.IsNullOrWhiteSpace(findFilterText))
            {
                var words = findFilterText.Trim().ToLower(CultureInfo.CurrentCulture).Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
                var cols = new List<GridColumn>();
                foreach (GridColumn c in Columns) if (c.Visible) cols.Add(c);
                idx = idx.FindAll(i =>
                {
                    var item = list[i];
                    foreach (var w in words)
                    {
                        bool found = false;
                        foreach (var c in cols)
                            if (GetDisplayTextCore(c, GetItemValue(item, c.FieldName), i).ToLower(CultureInfo.CurrentCulture).Contains(w)) { found = true; break; }
                        if (!found) return false;
                    }
                    return true;
                });
            }
            return idx;
        }

        /// <summary>The list indices whose rows meet the criteria, evaluated by a DataTable expression over the rows' fields.</summary>
        private HashSet<int> EvaluateCriteria(List<int> idx, string criteria)
        {
            string expr = TranslateCriteria(criteria);
            var table = new DataTable { Locale = CultureInfo.InvariantCulture };
            var fields = new List<string>();
            var source = list as DataView;
            if (source != null)
                foreach (DataColumn c in source.Table.Columns) { table.Columns.Add(c.ColumnName, c.DataType); fields.Add(c.ColumnName); }
            else
                foreach (PropertyDescriptor d in Properties)
                {
                    var t = Nullable.GetUnderlyingType(d.PropertyType) ?? d.PropertyType;
                    if (!(t.IsPrimitive || t == typeof(string) || t == typeof(decimal) || t == typeof(DateTime) || t.IsEnum)) t = typeof(string);
                    if (t.IsEnum) t = typeof(int);
                    table.Columns.Add(d.Name, t); fields.Add(d.Name);
                }
            foreach (GridColumn c in Columns)
                if (!string.IsNullOrEmpty(c.FieldName) && !table.Columns.Contains(c.FieldName)) { table.Columns.Add(c.FieldName, typeof(string)); fields.Add(c.FieldName); }
            var index = table.Columns.Add("\u0001index", typeof(int));
            foreach (int i in idx)
            {
                var r = table.NewRow();
                foreach (var f in fields)
                {
                    var v = GetItemValue(list[i], f);
                    try { r[f] = v == null ? DBNull.Value : (table.Columns[f].DataType == typeof(string) ? Convert.ToString(v, CultureInfo.InvariantCulture) : ConvertTo(v, table.Columns[f].DataType) ?? DBNull.Value); }
                    catch (Exception) { r[f] = DBNull.Value; }
                }
                r[index] = i;
                table.Rows.Add(r);
            }
            var keep = new HashSet<int>();
            foreach (var r in table.Select(expr)) keep.Add((int)r[index]);
            return keep;
        }

        /// <summary>Turns the criteria operators that DataTable expressions lack into theirs.</summary>
        internal static string TranslateCriteria(string criteria)
        {
            // In this stub the criteria are only rewritten as text into a DataTable expression and
            // evaluated with DataTable.Select, unlike DevExpress, which parses the string into
            // CriteriaOperator objects. Only the listed operators and the Contains, StartsWith,
            // EndsWith, IsNullOrEmpty and Is Null forms are rewritten. Any other criteria function
            // reaches DataTable.Select unchanged.
            var s = criteria.Replace("!=", "<>").Replace("==", "=").Replace("&&", " AND ").Replace("||", " OR ");
            s = Regex.Replace(s, @"Contains\(\s*(\[[^\]]+\])\s*,\s*'((?:[^']|'')*)'\s*\)", "$1 LIKE '%$2%'", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"StartsWith\(\s*(\[[^\]]+\])\s*,\s*'((?:[^']|'')*)'\s*\)", "$1 LIKE '$2%'", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"EndsWith\(\s*(\[[^\]]+\])\s*,\s*'((?:[^']|'')*)'\s*\)", "$1 LIKE '%$2'", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"IsNullOrEmpty\(\s*(\[[^\]]+\])\s*\)", "ISNULL($1, '') = ''", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"(\[[^\]]+\])\s+Is\s+Null", "$1 IS NULL", RegexOptions.IgnoreCase);
            return s;
        }

        /// <summary>The grouped columns, then the sorted ones, in order.</summary>
        internal List<GridColumn> SortedColumns()
        {
            var l = new List<GridColumn>(GroupedColumnsList());
            var s = new List<GridColumn>();
            foreach (GridColumn c in Columns) if (c.SortOrder != ColumnSortOrder.None && !l.Contains(c)) s.Add(c);
            s.Sort((a, b) => a.SortIndexRaw.CompareTo(b.SortIndexRaw));
            l.AddRange(s);
            return l;
        }

        /// <summary>The columns the rows are grouped by, outermost first; only a grid view groups.</summary>
        internal virtual List<GridColumn> GroupedColumnsList() { return new List<GridColumn>(); }

        internal int NextSortIndex()
        {
            int max = -1;
            foreach (GridColumn c in Columns) if (c.SortOrder != ColumnSortOrder.None) max = Math.Max(max, c.SortIndexRaw);
            return max + 1;
        }
        internal int NextVisibleIndex(GridColumn except)
        {
            int max = -1;
            foreach (GridColumn c in Columns) if (c != except && c.Visible) max = Math.Max(max, c.VisibleIndex);
            return max + 1;
        }

        private void SortRows(List<int> idx)
        {
            var sort = SortedColumns();
            if (sort.Count == 0) return;
            var keys = new Dictionary<int, object[]>();
            foreach (int i in idx)
            {
                var k = new object[sort.Count];
                for (int j = 0; j < sort.Count; j++) k[j] = SortKey(sort[j], i);
                keys[i] = k;
            }
            var order = new List<int>(idx);
            var pos = new Dictionary<int, int>();
            for (int i = 0; i < order.Count; i++) pos[order[i]] = i;
            idx.Sort((a, b) =>
            {
                var ka = keys[a]; var kb = keys[b];
                for (int j = 0; j < sort.Count; j++)
                {
                    int c = CompareValues(ka[j], kb[j]);
                    if (sort[j].SortOrder == ColumnSortOrder.Descending) c = -c;
                    if (c != 0) return c;
                }
                return pos[a].CompareTo(pos[b]);
            });
        }

        private object SortKey(GridColumn c, int listIndex)
        {
            object v = GetItemValue(list[listIndex], c.FieldName);
            if (c.SortMode == ColumnSortMode.DisplayText) return GetDisplayTextCore(c, v, listIndex);
            return v;
        }

        internal static int CompareValues(object a, object b)
        {
            bool na = a == null || a is DBNull, nb = b == null || b is DBNull;
            if (na || nb) return na == nb ? 0 : (na ? -1 : 1);
            if (IsNumber(a) && IsNumber(b))
            {
                try { return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b)); }
                catch (OverflowException) { return Convert.ToDouble(a).CompareTo(Convert.ToDouble(b)); }
            }
            if (a.GetType() == b.GetType() && a is IComparable ca) return ca.CompareTo(b);
            return string.Compare(Convert.ToString(a, CultureInfo.CurrentCulture), Convert.ToString(b, CultureInfo.CurrentCulture), StringComparison.CurrentCulture);
        }
        private static bool IsNumber(object o)
        {
            switch (Type.GetTypeCode(o.GetType()))
            {
                case TypeCode.Byte: case TypeCode.SByte: case TypeCode.Int16: case TypeCode.UInt16: case TypeCode.Int32: case TypeCode.UInt32:
                case TypeCode.Int64: case TypeCode.UInt64: case TypeCode.Single: case TypeCode.Double: case TypeCode.Decimal: return true;
            }
            return false;
        }

        /// <summary>Splits the sorted rows into nested groups, orders the groups by their summaries where asked, and lists what is shown.</summary>
        private void BuildGroups(List<int> idx)
        {
            var gcols = GroupedColumnsList();
            if (gcols.Count == 0)
            {
                rows = idx;
                for (int h = 0; h < rows.Count; h++) visible.Add(h);
                return;
            }
            // tree of groups over list indices
            var roots = Partition(idx, gcols, 0, null, "");
            var ordered = new List<int>();
            Flatten(roots, GridControl.InvalidRowHandle, ordered);
            rows = ordered;
            // data handles are now positions in rows: fill DataRows of each group
            var handleOf = new Dictionary<int, int>();
            for (int h = 0; h < rows.Count; h++) handleOf[rows[h]] = h;
            foreach (var g in groups)
            {
                var mapped = new List<int>();
                foreach (var li in g.DataRows) mapped.Add(handleOf[li]);
                g.DataRows.Clear(); g.DataRows.AddRange(mapped);
                for (int i = 0; i < g.Children.Count; i++) if (g.Children[i] >= 0) g.Children[i] = handleOf[g.Children[i]];
            }
            foreach (var g in groups) if (g.Parent == GridControl.InvalidRowHandle) AddVisible(g);
        }

        private sealed class TreeGroup { public GridColumn Column; public object Value; public int Level; public string Key; public List<int> Rows = new List<int>(); public List<TreeGroup> Subs; }

        private List<TreeGroup> Partition(List<int> idx, List<GridColumn> gcols, int level, TreeGroup parent, string parentKey)
        {
            var col = gcols[level];
            var res = new List<TreeGroup>();
            TreeGroup cur = null;
            foreach (int i in idx)
            {
                var v = GroupValue(col, GetItemValue(list[i], col.FieldName));
                if (cur == null || CompareValues(cur.Value, v) != 0)
                {
                    cur = new TreeGroup { Column = col, Value = v, Level = level, Key = parentKey + "\u0001" + Convert.ToString(v, CultureInfo.InvariantCulture) };
                    res.Add(cur);
                }
                cur.Rows.Add(i);
            }
            if (level + 1 < gcols.Count) foreach (var g in res) g.Subs = Partition(g.Rows, gcols, level + 1, g, g.Key);
            var rule = GroupSortInfos?.ForColumn(col);
            if (rule != null)
            {
                var vals = new Dictionary<TreeGroup, object>();
                foreach (var g in res) vals[g] = ComputeSummary(rule.SummaryItem, g.Rows, true);
                var orig = new List<TreeGroup>(res);
                res.Sort((a, b) =>
                {
                    int c = CompareValues(vals[a], vals[b]);
                    if (rule.SortOrder == ColumnSortOrder.Descending) c = -c;
                    return c != 0 ? c : orig.IndexOf(a).CompareTo(orig.IndexOf(b));
                });
            }
            return res;
        }

        private static object GroupValue(GridColumn col, object v)
        {
            if (v is DateTime d && col.GroupInterval == ColumnGroupInterval.Date) return d.Date;
            if (v is DateTime m && col.GroupInterval == ColumnGroupInterval.DateMonth) return new DateTime(m.Year, m.Month, 1);
            if (v is DateTime y && col.GroupInterval == ColumnGroupInterval.DateYear) return new DateTime(y.Year, 1, 1);
            if (col.GroupInterval == ColumnGroupInterval.Alphabetical && v != null && !(v is DBNull))
            {
                var s = Convert.ToString(v); return s.Length > 0 ? s.Substring(0, 1).ToUpper() : s;
            }
            return v;
        }

        private void Flatten(List<TreeGroup> tree, int parentHandle, List<int> ordered)
        {
            foreach (var t in tree)
            {
                var g = new GroupNode { Handle = -(groups.Count + 1), Level = t.Level, Column = t.Column, Value = t.Value, Parent = parentHandle, Key = t.Key };
                groups.Add(g);
                if (parentHandle != GridControl.InvalidRowHandle) GroupAt(parentHandle).Children.Add(g.Handle);
                if (t.Subs != null) Flatten(t.Subs, g.Handle, ordered);
                else foreach (var li in t.Rows) { g.Children.Add(li); ordered.Add(li); }
                g.DataRows.AddRange(t.Rows);
            }
        }

        private void AddVisible(GroupNode g)
        {
            visible.Add(g.Handle);
            if (!IsGroupExpanded(g)) return;
            foreach (var c in g.Children)
            {
                if (c < 0) AddVisible(GroupAt(c));
                else visible.Add(c);
            }
        }

        internal GroupNode GroupAt(int handle)
        {
            int k = -handle - 1;
            return k >= 0 && k < groups.Count ? groups[k] : null;
        }
        internal bool IsGroupExpanded(GroupNode g) { return GroupsExpandedByDefault ^ expandedGroups.Contains(g.Key); }
        internal void SetGroupExpanded(GroupNode g, bool expanded)
        {
            if (IsGroupExpanded(g) == expanded) return;
            if (expandedGroups.Contains(g.Key)) expandedGroups.Remove(g.Key); else expandedGroups.Add(g.Key);
            MarkDirty();
        }
        internal void SetAllGroupsExpanded(bool expanded, int maxLevel)
        {
            EnsureData();
            foreach (var g in groups) if (g.Level <= maxLevel && IsGroupExpanded(g) != expanded) { if (expandedGroups.Contains(g.Key)) expandedGroups.Remove(g.Key); else expandedGroups.Add(g.Key); }
            MarkDirty();
        }
        internal int GroupCountCore { get { EnsureData(); return groups.Count; } }
        internal IList<int> VisibleHandles { get { EnsureData(); return visible; } }

        internal void OnColumnsChanged()
        {
            foreach (GridColumn c in Columns) c.Summary.AttachTo(this);
            if (focusedColumn != null && !Columns.Contains(focusedColumn)) focusedColumn = null;
            MarkDirty();
        }
        internal void OnColumnLayoutChanged() { LayoutChanged(); }
        internal virtual void OnGroupingChanged(GridColumn column) { MarkDirty(); }
        internal void OnSortChanged()
        {
            if (sortLock > 0) return;
            StartSorting?.Invoke(this, EventArgs.Empty);
            MarkDirty();
            EndSorting?.Invoke(this, EventArgs.Empty);
        }
        internal void OnFilterChanged()
        {
            MarkDirty();
            ColumnFilterChanged?.Invoke(this, EventArgs.Empty);
        }
        internal void OnSummaryChanged() { LayoutChanged(); }
        #endregion

        #region summaries
        /// <summary>The value of a footer summary over every row that passes the filter.</summary>
        internal object GetTotalSummaryValue(GridSummaryItem item)
        {
            EnsureData();
            var idx = new List<int>();
            foreach (var h in rows) idx.Add(h);
            return ComputeSummary(item, idx, false);
        }

        /// <summary>The value of a group summary over the rows of a group row.</summary>
        public object GetGroupSummaryValue(int rowHandle, GridGroupSummaryItem item)
        {
            EnsureData();
            var g = GroupAt(rowHandle);
            if (g == null || item == null) return null;
            return ComputeSummary(item, g.DataRows, false);
        }

        /// <summary>Sum, count, minimum, maximum or average of a field; <paramref name="listIndices"/> says whether the indices are list indices or row handles.</summary>
        internal object ComputeSummary(GridSummaryItem item, List<int> indices, bool listIndices)
        {
            if (item.SummaryType == SummaryItemType.None) return null;
            if (item.SummaryType == SummaryItemType.Count) return indices.Count;
            if (item.SummaryType == SummaryItemType.Custom) return RaiseCustomSummary(item, indices, listIndices);
            decimal sum = 0; int n = 0; object min = null, max = null;
            foreach (var i in indices)
            {
                var v = GetItemValue(list[listIndices ? i : rows[i]], item.FieldName);
                if (v == null || v is DBNull) continue;
                if (item.SummaryType == SummaryItemType.Min) { if (min == null || CompareValues(v, min) < 0) min = v; continue; }
                if (item.SummaryType == SummaryItemType.Max) { if (max == null || CompareValues(v, max) > 0) max = v; continue; }
                try { sum += Convert.ToDecimal(v, CultureInfo.CurrentCulture); n++; }
                catch (FormatException) { }
                catch (InvalidCastException) { }
            }
            switch (item.SummaryType)
            {
                case SummaryItemType.Min: return min;
                case SummaryItemType.Max: return max;
                case SummaryItemType.Average: return n == 0 ? (object)null : sum / n;
                default: return sum;
            }
        }

        public event CustomSummaryEventHandler CustomSummaryCalculate;

        private object RaiseCustomSummary(GridSummaryItem item, List<int> indices, bool listIndices)
        {
            if (CustomSummaryCalculate == null) return null;
            var e = new CustomSummaryEventArgs { Item = item, SummaryProcess = CustomSummaryProcess.Start, IsTotalSummary = item is GridColumnSummaryItem, IsGroupSummary = item is GridGroupSummaryItem };
            CustomSummaryCalculate(this, e);
            foreach (var i in indices)
            {
                if (e.TotalValueReady) break;
                e.SummaryProcess = CustomSummaryProcess.Calculate;
                e.RowHandle = listIndices ? GetRowHandle(i) : i;
                e.FieldValue = GetItemValue(list[listIndices ? i : rows[i]], item.FieldName);
                CustomSummaryCalculate(this, e);
            }
            e.SummaryProcess = CustomSummaryProcess.Finalize;
            CustomSummaryCalculate(this, e);
            return e.TotalValue;
        }
        #endregion

        #region rows and cells
        /// <summary>Rows shown (group rows and data rows of expanded groups).</summary>
        public int RowCount { get { EnsureData(); return visible.Count; } }
        /// <summary>Data rows that pass the filter.</summary>
        public int DataRowCount { get { EnsureData(); return rows.Count; } }

        private bool IsValidRowHandleCore(int h) { return (h >= 0 && h < rows.Count) || (h < 0 && GroupAt(h) != null && h != GridControl.InvalidRowHandle); }
        public bool IsValidRowHandle(int rowHandle) { EnsureData(); return IsValidRowHandleCore(rowHandle); }
        public bool IsDataRow(int rowHandle) { EnsureData(); return rowHandle >= 0 && rowHandle < rows.Count; }
        public bool IsNewItemRow(int rowHandle) { return rowHandle == GridControl.NewItemRowHandle; }
        public bool IsFilterRow(int rowHandle) { return rowHandle == GridControl.AutoFilterRowHandle; }

        private int GetVisibleRowHandleCore(int visibleIndex) { return visibleIndex >= 0 && visibleIndex < visible.Count ? visible[visibleIndex] : GridControl.InvalidRowHandle; }
        public int GetVisibleRowHandle(int rowVisibleIndex) { EnsureData(); return GetVisibleRowHandleCore(rowVisibleIndex); }
        public int GetVisibleIndex(int rowHandle) { EnsureData(); return visible.IndexOf(rowHandle); }
        /// <summary>The row handle of a list index; InvalidRowHandle when the row is filtered out.</summary>
        public int GetRowHandle(int dataSourceIndex) { EnsureData(); int h = rows.IndexOf(dataSourceIndex); return h < 0 ? GridControl.InvalidRowHandle : h; }
        /// <summary>The list index of a data row; -1 for group rows and invalid handles.</summary>
        public int GetDataSourceRowIndex(int rowHandle) { EnsureData(); return rowHandle >= 0 && rowHandle < rows.Count ? rows[rowHandle] : -1; }
        public int GetFocusedDataSourceRowIndex() { return GetDataSourceRowIndex(FocusedRowHandle); }

        /// <summary>The row object (DataRowView for tables) of a data row.</summary>
        public object GetRow(int rowHandle) { EnsureData(); return rowHandle >= 0 && rowHandle < rows.Count ? list[rows[rowHandle]] : null; }
        public DataRow GetDataRow(int rowHandle) { var r = GetRow(rowHandle); return r is DataRowView v ? v.Row : r as DataRow; }
        public object GetFocusedRow() { return GetRow(FocusedRowHandle); }
        public DataRow GetFocusedDataRow() { return GetDataRow(FocusedRowHandle); }

        public object GetRowCellValue(int rowHandle, string fieldName)
        {
            EnsureData();
            if (rowHandle < 0)
            {
                var g = GroupAt(rowHandle);
                return g != null && g.Column != null && string.Equals(g.Column.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) ? g.Value : null;
            }
            var item = GetRow(rowHandle);
            return item == null ? null : GetItemValue(item, fieldName);
        }
        public object GetRowCellValue(int rowHandle, GridColumn column) { return column == null ? null : GetRowCellValue(rowHandle, column.FieldName); }
        public object GetListSourceRowCellValue(int listSourceRowIndex, string fieldName)
        {
            var l = List;
            return l == null || listSourceRowIndex < 0 || listSourceRowIndex >= l.Count ? null : GetItemValue(l[listSourceRowIndex], fieldName);
        }
        public object GetListSourceRowCellValue(int listSourceRowIndex, GridColumn column) { return column == null ? null : GetListSourceRowCellValue(listSourceRowIndex, column.FieldName); }
        public object GetFocusedRowCellValue(string fieldName) { return GetRowCellValue(FocusedRowHandle, fieldName); }
        public object GetFocusedRowCellValue(GridColumn column) { return GetRowCellValue(FocusedRowHandle, column); }
        public object GetFocusedValue() { return GetRowCellValue(FocusedRowHandle, FocusedColumn); }
        public object FocusedValue => GetFocusedValue();

        /// <summary>Writes a cell and raises CellValueChanging and CellValueChanged.</summary>
        public void SetRowCellValue(int rowHandle, GridColumn column, object value)
        {
            if (column == null) return;
            var item = GetRow(rowHandle);
            if (item == null) return;
            // This stub raises CellValueChanging for every code write through SetRowCellValue. In
            // DevExpress it is raised only while a user changes a value in a cell editor.
            CellValueChanging?.Invoke(this, new CellValueChangedEventArgs(rowHandle, column, value));
            SetItemValue(item, column.FieldName, value);
            dataDirty = true;
            CellValueChanged?.Invoke(this, new CellValueChangedEventArgs(rowHandle, column, GetItemValue(item, column.FieldName)));
            LayoutChanged();
        }
        public void SetRowCellValue(int rowHandle, string fieldName, object value)
        {
            var c = Columns.ColumnByFieldName(fieldName);
            if (c != null) { SetRowCellValue(rowHandle, c, value); return; }
            var item = GetRow(rowHandle);
            if (item == null) return;
            SetItemValue(item, fieldName, value);
            dataDirty = true;
            LayoutChanged();
        }
        public void SetFocusedRowCellValue(string fieldName, object value) { SetRowCellValue(FocusedRowHandle, fieldName, value); }
        public void SetFocusedRowCellValue(GridColumn column, object value) { SetRowCellValue(FocusedRowHandle, column, value); }
        public void SetFocusedValue(object value) { SetRowCellValue(FocusedRowHandle, FocusedColumn, value); }

        /// <summary>The text a cell shows: the column's display format or editor, then CustomColumnDisplayText.</summary>
        public string GetRowCellDisplayText(int rowHandle, GridColumn column)
        {
            if (column == null) return "";
            return GetDisplayTextCore(column, GetRowCellValue(rowHandle, column), GetDataSourceRowIndex(rowHandle));
        }
        public string GetRowCellDisplayText(int rowHandle, string fieldName)
        {
            var c = Columns.ColumnByFieldName(fieldName);
            return c != null ? GetRowCellDisplayText(rowHandle, c) : Convert.ToString(GetRowCellValue(rowHandle, fieldName));
        }
        public string GetFocusedRowCellDisplayText(GridColumn column) { return GetRowCellDisplayText(FocusedRowHandle, column); }
        public string GetFocusedRowCellDisplayText(string fieldName) { return GetRowCellDisplayText(FocusedRowHandle, fieldName); }
        public string GetFocusedDisplayText() { return GetRowCellDisplayText(FocusedRowHandle, FocusedColumn); }

        internal string GetDisplayTextCore(GridColumn column, object value, int listSourceIndex)
        {
            string text;
            if (column.DisplayFormat.FormatType != FormatType.None && !string.IsNullOrEmpty(column.DisplayFormat.FormatString)) text = column.DisplayFormat.GetDisplayText(value);
            else if (column.ColumnEdit != null) text = column.ColumnEdit.GetDisplayText(value);
            else text = value == null || value is DBNull ? "" : Convert.ToString(value, CultureInfo.CurrentCulture);
            if (CustomColumnDisplayText != null)
            {
                var e = new CustomColumnDisplayTextEventArgs(column, value, text, listSourceIndex);
                CustomColumnDisplayText(this, e);
                text = e.DisplayText ?? "";
            }
            return text;
        }
        #endregion

        #region focus and selection
        /// <summary>The focused row; setting it raises FocusedRowChanged.</summary>
        public int FocusedRowHandle
        {
            get { EnsureData(); return focusedRowHandle; }
            set
            {
                EnsureData();
                if (!IsValidRowHandleCore(value)) value = rows.Count == 0 && groups.Count == 0 ? GridControl.InvalidRowHandle : (value >= rows.Count ? rows.Count - 1 : value);
                if (!IsValidRowHandleCore(value)) value = GridControl.InvalidRowHandle;
                if (value == focusedRowHandle) return;
                int prev = focusedRowHandle;
                focusedRowHandle = value;
                MakeRowVisible(value);
                RaiseFocusedRowChanged(prev, value);
                Invalidate();
            }
        }
        public GridColumn FocusedColumn
        {
            get => focusedColumn;
            set
            {
                if (focusedColumn == value) return;
                var prev = focusedColumn; focusedColumn = value;
                FocusedColumnChanged?.Invoke(this, new FocusedColumnChangedEventArgs(prev, value));
                Invalidate();
            }
        }

        internal void RaiseFocusedRowChanged(int prev, int handle)
        {
            FocusedRowChanged?.Invoke(this, new FocusedRowChangedEventArgs(prev, handle));
        }

        /// <summary>Scrolls so that the row shows.</summary>
        public virtual void MakeRowVisible(int rowHandle) { }
        /// <summary>
        /// The invalidate argument is ignored in this stub.
        /// </summary>
        public void MakeRowVisible(int rowHandle, bool invalidate) { MakeRowVisible(rowHandle); }

        public void MoveFirst() { if (RowCount > 0) FocusedRowHandle = GetVisibleRowHandle(0); }
        public void MoveLast() { if (RowCount > 0) FocusedRowHandle = GetVisibleRowHandle(RowCount - 1); }
        public void MoveNext() { MoveBy(1); }
        public void MovePrev() { MoveBy(-1); }
        public void MoveBy(int delta)
        {
            if (RowCount == 0) return;
            int vi = GetVisibleIndex(FocusedRowHandle);
            vi = Math.Max(0, Math.Min(RowCount - 1, (vi < 0 ? 0 : vi) + delta));
            FocusedRowHandle = GetVisibleRowHandle(vi);
        }

        public bool IsMultiSelect => MultiSelectEnabled;

        /// <summary>Whether a row is selected; with a check-box field, the field's value; without multi-select, whether it has focus.</summary>
        public bool IsRowSelected(int rowHandle)
        {
            EnsureData();
            if (!string.IsNullOrEmpty(CheckBoxSelectorFieldName))
            {
                var v = GetRowCellValue(rowHandle, CheckBoxSelectorFieldName);
                return v is bool b ? b : v != null && !(v is DBNull) && Convert.ToBoolean(v);
            }
            if (!MultiSelectEnabled) return rowHandle == focusedRowHandle && IsValidRowHandleCore(rowHandle);
            var item = rowHandle >= 0 ? GetRow(rowHandle) : null;
            if (item != null) return selected.Contains(RowKey(item));
            var g = GroupAt(rowHandle);
            return g != null && selected.Contains(g.Key);
        }

        public void SelectRow(int rowHandle) { SetSelected(rowHandle, true); }
        public void UnselectRow(int rowHandle) { SetSelected(rowHandle, false); }
        public void InvertRowSelection(int rowHandle) { SetSelected(rowHandle, !IsRowSelected(rowHandle)); }
        public void SelectRange(int startRowHandle, int endRowHandle)
        {
            int a = GetVisibleIndex(startRowHandle), b = GetVisibleIndex(endRowHandle);
            if (a < 0 || b < 0) return;
            BeginSelection();
            for (int i = Math.Min(a, b); i <= Math.Max(a, b); i++) SelectRow(GetVisibleRowHandle(i));
            EndSelection();
        }
        public void SelectRows(int startRowHandle, int endRowHandle) { SelectRange(startRowHandle, endRowHandle); }

        private void SetSelected(int rowHandle, bool value)
        {
            EnsureData();
            if (!IsValidRowHandleCore(rowHandle)) return;
            if (!string.IsNullOrEmpty(CheckBoxSelectorFieldName))
            {
                if (rowHandle >= 0 && IsRowSelected(rowHandle) != value) { SetRowCellValue(rowHandle, CheckBoxSelectorFieldName, value); RaiseSelectionChanged(value, rowHandle); }
                return;
            }
            if (!MultiSelectEnabled)
            {
                if (value) FocusedRowHandle = rowHandle;
                return;
            }
            object key = rowHandle >= 0 ? RowKey(GetRow(rowHandle)) : GroupAt(rowHandle).Key;
            bool changed = value ? selected.Add(key) : selected.Remove(key);
            if (changed) RaiseSelectionChanged(value, rowHandle);
        }

        private void RaiseSelectionChanged(bool added, int rowHandle)
        {
            Invalidate();
            if (selectionLock > 0) return;
            SelectionChanged?.Invoke(this, new DevExpress.Data.SelectionChangedEventArgs(added ? CollectionChangeAction.Add : CollectionChangeAction.Remove, rowHandle));
        }

        public void SelectAll()
        {
            EnsureData();
            if (!MultiSelectEnabled && string.IsNullOrEmpty(CheckBoxSelectorFieldName)) return;
            BeginSelection();
            for (int h = 0; h < rows.Count; h++) SelectRow(h);
            EndSelection();
        }
        public void ClearSelection()
        {
            EnsureData();
            if (!string.IsNullOrEmpty(CheckBoxSelectorFieldName)) { BeginSelection(); for (int h = 0; h < rows.Count; h++) UnselectRow(h); EndSelection(); return; }
            if (selected.Count == 0) return;
            selected.Clear();
            Invalidate();
            if (selectionLock == 0) SelectionChanged?.Invoke(this, new DevExpress.Data.SelectionChangedEventArgs(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle));
        }
        public void BeginSelection() { selectionLock++; }
        public void EndSelection()
        {
            if (selectionLock > 0) selectionLock--;
            if (selectionLock == 0) SelectionChanged?.Invoke(this, new DevExpress.Data.SelectionChangedEventArgs(CollectionChangeAction.Refresh, GridControl.InvalidRowHandle));
        }

        /// <summary>The selected rows' handles in the order shown.</summary>
        public int[] GetSelectedRows()
        {
            EnsureData();
            var res = new List<int>();
            if (!MultiSelectEnabled && string.IsNullOrEmpty(CheckBoxSelectorFieldName))
            {
                if (IsValidRowHandleCore(focusedRowHandle)) res.Add(focusedRowHandle);
                return res.ToArray();
            }
            foreach (var g in groups) if (IsRowSelected(g.Handle)) res.Add(g.Handle);
            for (int h = 0; h < rows.Count; h++) if (IsRowSelected(h)) res.Add(h);
            return res.ToArray();
        }
        public int SelectedRowsCount => GetSelectedRows().Length;
        #endregion

        #region editing
        /// <summary>Adds a row to the list (IBindingList.AddNew), raises InitNewRow and focuses it.</summary>
        public void AddNewRow()
        {
            var l = List;
            if (l == null) return;
            object item;
            if (l is IBindingList bl && bl.AllowNew) item = bl.AddNew();
            else
            {
                var t = ListItemType(l) ?? (l.Count > 0 ? l[0]?.GetType() : null);
                if (t == null || l.IsFixedSize) return;
                item = Activator.CreateInstance(t);
                l.Add(item);
            }
            (item as IEditableObject)?.EndEdit();
            dataDirty = true;
            EnsureData();
            int handle = GridControl.InvalidRowHandle;
            var key = RowKey(item);
            for (int h = 0; h < rows.Count; h++) if (Equals(RowKey(list[rows[h]]), key)) { handle = h; break; }
            if (handle == GridControl.InvalidRowHandle) return;
            FocusedRowHandle = handle;
            InitNewRow?.Invoke(this, new InitNewRowEventArgs(handle));
            LayoutChanged();
        }

        /// <summary>Removes a data row from the list.</summary>
        public void DeleteRow(int rowHandle)
        {
            int idx = GetDataSourceRowIndex(rowHandle);
            if (idx < 0) return;
            selected.Remove(RowKey(list[idx]));
            list.RemoveAt(idx);
            dataDirty = true;
            EnsureData();
            LayoutChanged();
        }
        public void DeleteSelectedRows()
        {
            var items = new List<object>();
            foreach (var h in GetSelectedRows()) if (h >= 0) items.Add(GetRow(h));
            foreach (var i in items) { int idx = list.IndexOf(i); if (idx >= 0) list.RemoveAt(idx); }
            selected.Clear();
            dataDirty = true;
            LayoutChanged();
        }

        public bool UpdateCurrentRow()
        {
            PostEditor();
            var item = GetFocusedRow();
            (item as IEditableObject)?.EndEdit();
            if (item != null) RowUpdated?.Invoke(this, new RowObjectEventArgs(FocusedRowHandle, item));
            // Always reports success in this stub. DevExpress returns false when the row fails
            // validation and is not saved.
            return true;
        }
        public void CancelUpdateCurrentRow() { (GetFocusedRow() as IEditableObject)?.CancelEdit(); }

        /// <summary>Raises ShowingEditor; false when a handler cancels.</summary>
        internal bool RaiseShowingEditor()
        {
            var e = new CancelEventArgs();
            ShowingEditor?.Invoke(this, e);
            return !e.Cancel;
        }
        internal void RaiseShownEditor() { ShownEditor?.Invoke(this, EventArgs.Empty); }
        internal void RaiseHiddenEditor() { HiddenEditor?.Invoke(this, EventArgs.Empty); }
        #endregion

        #region sorting and filtering
        public void BeginSort() { sortLock++; }
        public void EndSort() { if (sortLock > 0) sortLock--; if (sortLock == 0) OnSortChanged(); }
        public void ClearSorting()
        {
            sortLock++;
            foreach (GridColumn c in Columns) if (c.GroupIndex < 0) c.SortOrder = ColumnSortOrder.None;
            sortLock--;
            OnSortChanged();
        }
        public void ClearColumnsFilter()
        {
            foreach (GridColumn c in Columns) c.FilterInfo = null;
            activeFilterString = "";
            ActiveFilter.NonColumnFilter = "";
            OnFilterChanged();
        }
        public void ClearFindFilter() { FindFilterText = ""; }
        public override void RefreshData() { dataDirty = true; EnsureData(); base.RefreshData(); }
        /// <summary>
        /// In this stub these three calls repaint the whole grid control, and only when the view is
        /// its main view. DevExpress repaints just the given row or cell.
        /// </summary>
        public void RefreshRow(int rowHandle) { Invalidate(); }
        public void InvalidateRow(int rowHandle) { Invalidate(); }
        public void InvalidateRowCell(int rowHandle, GridColumn column) { Invalidate(); }
        /// <summary>
        /// Does nothing in this stub, while DevExpress shows the find panel above the rows. A
        /// search can still be run through FindFilterText or ApplyFindFilter.
        /// </summary>
        public void ShowFindPanel() { }
        public void HideFindPanel() { FindFilterText = ""; }
        #endregion

        /// <summary>The shown columns in order.</summary>
        public List<GridColumn> VisibleColumnsList()
        {
            var l = new List<GridColumn>();
            foreach (GridColumn c in Columns) if (c.Visible) l.Add(c);
            l.Sort((a, b) => a.VisibleIndex != b.VisibleIndex ? a.VisibleIndex.CompareTo(b.VisibleIndex) : Columns.IndexOf(a).CompareTo(Columns.IndexOf(b)));
            return l;
        }
        public GridColumnReadOnlyCollection VisibleColumns => new GridColumnReadOnlyCollection(VisibleColumnsList());

        internal virtual void BestFitColumn(GridColumn column) { }

        internal override List<string[]> PrintLines()
        {
            var cols = VisibleColumnsList();
            var res = new List<string[]>();
            var head = new string[cols.Count];
            for (int i = 0; i < cols.Count; i++) head[i] = cols[i].Caption;
            res.Add(head);
            foreach (var h in VisibleHandles)
            {
                var line = new string[cols.Count];
                if (h < 0) { var g = GroupAt(h); line[0] = new string(' ', g.Level * 2) + g.Column.Caption + ": " + GetDisplayTextCore(g.Column, g.Value, -1); for (int i = 1; i < cols.Count; i++) line[i] = ""; }
                else for (int i = 0; i < cols.Count; i++) line[i] = GetRowCellDisplayText(h, cols[i]);
                res.Add(line);
            }
            return res;
        }
    }

    /// <summary>Whether several rows may be selected, and how selection shows.</summary>
    public partial class ColumnViewOptionsSelection
    {
        public bool MultiSelect { get; set; }
        public bool EnableAppearanceFocusedCell { get; set; } = true;
        public bool EnableAppearanceFocusedRow { get; set; } = true;
        public bool EnableAppearanceHideSelection { get; set; } = true;
    }

    /// <summary>A read-only list of columns.</summary>
    public partial class GridColumnReadOnlyCollection : ReadOnlyCollectionBase
    {
        public GridColumnReadOnlyCollection(IEnumerable<GridColumn> columns) { foreach (var c in columns) InnerList.Add(c); }
        public GridColumn this[int index] => (GridColumn)InnerList[index];
    }

    /// <summary>A view's filter that is not tied to a column.</summary>
    public partial class ViewFilter
    {
        private readonly ColumnView view;
        private string nonColumnFilter = "";
        public ViewFilter(ColumnView view) { this.view = view; }
        public string NonColumnFilter { get => nonColumnFilter; set { nonColumnFilter = value ?? ""; view.OnFilterChanged(); } }
        public string Expression => view.ActiveFilterString;
        public bool IsEmpty => string.IsNullOrWhiteSpace(nonColumnFilter) && string.IsNullOrWhiteSpace(view.ActiveFilterString);
        public void Clear()
        {
            nonColumnFilter = "";
            foreach (GridColumn c in view.Columns) c.FilterInfo = null;
            view.OnFilterChanged();
        }
        public void Add(GridColumn column, ColumnFilterInfo info) { if (column != null) { column.FilterInfo = info; view.OnFilterChanged(); } }
    }

    public partial class FocusedRowChangedEventArgs : EventArgs
    {
        public FocusedRowChangedEventArgs(int prevFocusedRowHandle, int focusedRowHandle) { PrevFocusedRowHandle = prevFocusedRowHandle; FocusedRowHandle = focusedRowHandle; }
        public int PrevFocusedRowHandle { get; private set; }
        public int FocusedRowHandle { get; private set; }
    }
    public delegate void FocusedRowChangedEventHandler(object sender, FocusedRowChangedEventArgs e);

    public partial class FocusedColumnChangedEventArgs : EventArgs
    {
        public FocusedColumnChangedEventArgs(GridColumn prevFocusedColumn, GridColumn focusedColumn) { PrevFocusedColumn = prevFocusedColumn; FocusedColumn = focusedColumn; }
        public GridColumn PrevFocusedColumn { get; private set; }
        public GridColumn FocusedColumn { get; private set; }
    }
    public delegate void FocusedColumnChangedEventHandler(object sender, FocusedColumnChangedEventArgs e);

    public partial class CellValueChangedEventArgs : EventArgs
    {
        public CellValueChangedEventArgs(int rowHandle, GridColumn column, object value) { RowHandle = rowHandle; Column = column; Value = value; }
        public int RowHandle { get; private set; }
        public GridColumn Column { get; private set; }
        public object Value { get; private set; }
    }
    public delegate void CellValueChangedEventHandler(object sender, CellValueChangedEventArgs e);

    public partial class CustomColumnDisplayTextEventArgs : EventArgs
    {
        public CustomColumnDisplayTextEventArgs(GridColumn column, object value, string displayText, int listSourceRowIndex)
        {
            Column = column; Value = value; DisplayText = displayText; ListSourceRowIndex = listSourceRowIndex;
        }
        public GridColumn Column { get; private set; }
        public object Value { get; private set; }
        public string DisplayText { get; set; }
        public int ListSourceRowIndex { get; private set; }
        public bool IsForGroupRow { get; internal set; }
    }
    public delegate void CustomColumnDisplayTextEventHandler(object sender, CustomColumnDisplayTextEventArgs e);

    public partial class InitNewRowEventArgs : EventArgs
    {
        public InitNewRowEventArgs(int rowHandle) { RowHandle = rowHandle; }
        public int RowHandle { get; private set; }
    }
    public delegate void InitNewRowEventHandler(object sender, InitNewRowEventArgs e);

    public partial class RowObjectEventArgs : EventArgs
    {
        public RowObjectEventArgs(int rowHandle, object row) { RowHandle = rowHandle; Row = row; }
        public int RowHandle { get; private set; }
        public object Row { get; private set; }
    }
    public delegate void RowObjectEventHandler(object sender, RowObjectEventArgs e);

    /// <summary>Arguments of custom drawing: where, with which appearance; Handled stops the default drawing.</summary>
    public partial class CustomDrawEventArgs : EventArgs
    {
        private readonly Action<CustomDrawEventArgs> defaultDraw;
        internal bool defaultDrawn;
        public CustomDrawEventArgs(GraphicsCache cache, Rectangle bounds, AppearanceObject appearance, Action<CustomDrawEventArgs> defaultDraw)
        {
            Cache = cache; Bounds = bounds; Appearance = appearance; this.defaultDraw = defaultDraw;
        }
        public GraphicsCache Cache { get; private set; }
        public Graphics Graphics => Cache.Graphics;
        public Rectangle Bounds { get; private set; }
        public AppearanceObject Appearance { get; private set; }
        public bool Handled { get; set; }
        /// <summary>Draws the element the default way now; later default drawing is skipped.</summary>
        public void DefaultDraw() { if (defaultDrawn) return; defaultDrawn = true; defaultDraw?.Invoke(this); Handled = true; }
    }

    public partial class RowCellCustomDrawEventArgs : CustomDrawEventArgs
    {
        public RowCellCustomDrawEventArgs(GraphicsCache cache, Rectangle bounds, AppearanceObject appearance, int rowHandle, GridColumn column,
            object cellValue, string displayText, object cell, Action<CustomDrawEventArgs> defaultDraw)
            : base(cache, bounds, appearance, defaultDraw)
        {
            RowHandle = rowHandle; Column = column; CellValue = cellValue; DisplayText = displayText; Cell = cell;
        }
        public int RowHandle { get; private set; }
        public GridColumn Column { get; private set; }
        public object CellValue { get; set; }
        public string DisplayText { get; set; }
        public object Cell { get; private set; }
    }
    public delegate void RowCellCustomDrawEventHandler(object sender, RowCellCustomDrawEventArgs e);

    public partial class RowObjectCustomDrawEventArgs : CustomDrawEventArgs
    {
        public RowObjectCustomDrawEventArgs(GraphicsCache cache, Rectangle bounds, AppearanceObject appearance, int rowHandle, object info, Action<CustomDrawEventArgs> defaultDraw)
            : base(cache, bounds, appearance, defaultDraw) { RowHandle = rowHandle; Info = info; }
        public int RowHandle { get; private set; }
        public object Info { get; private set; }
    }
    public delegate void RowObjectCustomDrawEventHandler(object sender, RowObjectCustomDrawEventArgs e);
}

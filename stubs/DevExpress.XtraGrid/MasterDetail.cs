// Stand-in for the DevExpress grid's master-detail: the level tree (which view shows a relation) and the detail rows under an expanded master row.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid
{
    /// <summary>A level of the grid: the view (template) that shows the child rows of the relation named RelationName.</summary>
    public partial class GridLevelNode
    {
        public GridLevelNode() { Nodes = new GridLevelNodeCollection(this); }
        public string RelationName { get; set; } = "";
        public BaseView LevelTemplate { get; set; }
        public GridLevelNodeCollection Nodes { get; }
        public GridLevelNode Parent { get; internal set; }
        public bool IsRootLevel => Parent == null;
        public bool HasChildren => Nodes.Count > 0;
    }

    /// <summary>The root of a grid's levels.</summary>
    public partial class GridLevelTree : GridLevelNode { }

    public partial class GridLevelNodeCollection : CollectionBase
    {
        private readonly GridLevelNode owner;
        public GridLevelNodeCollection(GridLevelNode owner) { this.owner = owner; }
        public GridLevelNode this[int index] => (GridLevelNode)List[index];
        public GridLevelNode this[string relationName]
        {
            get { foreach (GridLevelNode n in List) if (string.Equals(n.RelationName, relationName, StringComparison.Ordinal)) return n; return null; }
        }
        public GridLevelNode Add(string relationName, BaseView template)
        {
            var n = new GridLevelNode { RelationName = relationName ?? "", LevelTemplate = template };
            List.Add(n);
            return n;
        }
        public int Add(GridLevelNode node) { return List.Add(node); }
        public void AddRange(GridLevelNode[] nodes) { foreach (var n in nodes) List.Add(n); }
        public bool Contains(GridLevelNode node) { return List.Contains(node); }
        public void Remove(GridLevelNode node) { List.Remove(node); }
        protected override void OnInsertComplete(int index, object value) { ((GridLevelNode)value).Parent = owner; }
        protected override void OnRemoveComplete(int index, object value) { ((GridLevelNode)value).Parent = null; }
    }

    partial class GridControl
    {
        /// <summary>The levels: which view shows the child rows of each relation of the main view's rows.</summary>
        public GridLevelTree LevelTree { get; } = new GridLevelTree();
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    partial class GridView
    {
        /// <summary>The child rows of one relation of a master row, with the columns that show them.</summary>
        private sealed class DetailBlock
        {
            public string Caption;
            public DataRow[] Rows;
            public readonly List<string> Captions = new List<string>();
            public readonly List<int> Widths = new List<int>();
            public readonly List<Func<DataRow, string>> Texts = new List<Func<DataRow, string>>();
        }

        private readonly HashSet<DataRow> expandedMasters = new HashSet<DataRow>();

        /// <summary>The data row behind a row handle when the rows come from a DataTable (only such rows have relations).</summary>
        private DataRow MasterRowOf(int rowHandle) { return rowHandle >= 0 ? GetDataRow(rowHandle) : null; }

        private List<DetailBlock> DetailsOf(DataRow row)
        {
            var res = new List<DetailBlock>();
            if (row == null || row.Table == null) return res;
            foreach (DataRelation rel in row.Table.ChildRelations)
            {
                var node = GridControl?.LevelTree.Nodes[rel.RelationName];
                var template = node?.LevelTemplate as ColumnView;
                var b = new DetailBlock { Rows = row.GetChildRows(rel) };
                b.Caption = template != null && !string.IsNullOrEmpty(template.ViewCaption) ? template.ViewCaption : rel.RelationName;
                var child = rel.ChildTable;
                var cols = template?.VisibleColumnsList() ?? new List<GridColumn>();
                cols.RemoveAll(c => string.IsNullOrEmpty(c.FieldName) || !child.Columns.Contains(c.FieldName));
                if (cols.Count > 0)
                {
                    foreach (var c in cols)
                    {
                        var col = c;
                        b.Captions.Add(string.IsNullOrEmpty(col.Caption) ? col.FieldName : col.Caption);
                        b.Widths.Add(Math.Max(1, col.Width));
                        b.Texts.Add(r => template.GetDisplayTextCore(col, r[col.FieldName], -1));
                    }
                }
                else
                {
                    foreach (DataColumn dc in child.Columns)
                    {
                        var name = dc.ColumnName;
                        b.Captions.Add(string.IsNullOrEmpty(dc.Caption) ? name : dc.Caption);
                        b.Widths.Add(75);
                        b.Texts.Add(r => Convert.ToString(r[name]));
                    }
                }
                res.Add(b);
            }
            return res;
        }

        private bool CanExpandMaster(DataRow row)
        {
            if (row == null || !OptionsDetail.EnableMasterViewMode || row.Table.ChildRelations.Count == 0) return false;
            if (OptionsDetail.AllowExpandEmptyDetails) return true;
            foreach (DataRelation rel in row.Table.ChildRelations) if (row.GetChildRows(rel).Length > 0) return true;
            return false;
        }

        /// <summary>Shows the child rows of the master row under it.</summary>
        public void ExpandMasterRow(int rowHandle) { SetMasterRowExpanded(rowHandle, true); }
        public void CollapseMasterRow(int rowHandle) { SetMasterRowExpanded(rowHandle, false); }
        public bool GetMasterRowExpanded(int rowHandle) { var r = MasterRowOf(rowHandle); return r != null && expandedMasters.Contains(r); }
        /// <summary>
        /// No MasterRowExpanding, MasterRowExpanded or MasterRowCollapsed events are raised in this
        /// stub, so no handler can cancel or observe a change, unlike DevExpress, which raises them
        /// around each expand and collapse.
        /// </summary>
        public void SetMasterRowExpanded(int rowHandle, bool expanded)
        {
            var row = MasterRowOf(rowHandle);
            if (row == null) return;
            bool changed = expanded ? CanExpandMaster(row) && expandedMasters.Add(row) : expandedMasters.Remove(row);
            if (changed) LayoutChanged();
        }

        private int DetailCaptionHeight => ViewFont.Height + 8;

        /// <summary>The height of the detail area under an expanded master row: per relation a caption, a header and its rows.</summary>
        private int DetailHeight(int rowHandle)
        {
            var row = MasterRowOf(rowHandle);
            if (row == null || !expandedMasters.Contains(row)) return 0;
            int h = 0;
            foreach (var b in DetailsOf(row)) h += DetailCaptionHeight + RowHeightPx * (1 + b.Rows.Length) + 6;
            return h;
        }

        /// <summary>
        /// The details are painted as read-only text rows, unlike DevExpress, which creates a live
        /// detail view from the level template that can be focused, scrolled and edited. All of a
        /// master row's relations are also stacked one below another here, where DevExpress shows
        /// one relation at a time with tabs to switch between them.
        /// </summary>
        private void DrawDetails(Graphics g, int rowHandle, Rectangle r, Font font, Color lineColor)
        {
            var row = MasterRowOf(rowHandle);
            if (row == null || !expandedMasters.Contains(row)) return;
            int left = cellsLeft + 12, width = Math.Max(10, r.Right - left - 4);
            int y = r.Top + RowHeightPx + PreviewHeight(rowHandle);
            using (var pen = new Pen(lineColor))
            {
                foreach (var b in DetailsOf(row))
                {
                    int capW = TextRenderer.MeasureText(b.Caption ?? "", font).Width + 16;
                    var cap = new Rectangle(left, y + 2, capW, DetailCaptionHeight - 2);
                    g.FillRectangle(SystemBrushes.Window, cap);
                    g.DrawRectangle(SystemPens.ControlDark, cap.X, cap.Y, cap.Width - 1, cap.Height - 1);
                    TextRenderer.DrawText(g, b.Caption, font, cap, SystemColors.ControlText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
                    y += DetailCaptionHeight;
                    var xs = new int[b.Widths.Count + 1];
                    int total = 0;
                    foreach (var w in b.Widths) total += w;
                    xs[0] = left;
                    for (int i = 0; i < b.Widths.Count; i++) xs[i + 1] = i == b.Widths.Count - 1 ? left + width : xs[i] + (int)Math.Round(width * (double)b.Widths[i] / Math.Max(1, total));
                    var head = new Rectangle(left, y, width, RowHeightPx);
                    g.FillRectangle(SystemBrushes.Control, head);
                    for (int i = 0; i < b.Captions.Count; i++)
                    {
                        var cr = new Rectangle(xs[i] + 3, y, xs[i + 1] - xs[i] - 6, RowHeightPx);
                        TextRenderer.DrawText(g, b.Captions[i], font, cr, SystemColors.ControlText, TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
                    }
                    y += RowHeightPx;
                    foreach (var child in b.Rows)
                    {
                        g.FillRectangle(SystemBrushes.Window, left, y, width, RowHeightPx);
                        for (int i = 0; i < b.Texts.Count; i++)
                        {
                            var cr = new Rectangle(xs[i] + 3, y, xs[i + 1] - xs[i] - 6, RowHeightPx);
                            TextRenderer.DrawText(g, b.Texts[i](child), font, cr, SystemColors.WindowText, TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
                            g.DrawLine(pen, xs[i + 1] - 1, y, xs[i + 1] - 1, y + RowHeightPx - 1);
                        }
                        g.DrawLine(pen, left, y + RowHeightPx - 1, left + width, y + RowHeightPx - 1);
                        y += RowHeightPx;
                    }
                    g.DrawRectangle(pen, left, head.Top, width - 1, y - head.Top - 1);
                    y += 6;
                }
            }
        }

        /// <summary>The printed lines of an expanded master row's details (OptionsPrint.PrintDetails).</summary>
        private IEnumerable<string[]> DetailPrintLines(int rowHandle)
        {
            var row = MasterRowOf(rowHandle);
            // Only rows backed by a DataRow are ever expanded in this stub, unlike DevExpress,
            // which can also take relations from list data sources, so details of such rows never
            // print here.
            if (!OptionsPrint.PrintDetails || row == null || !expandedMasters.Contains(row)) yield break;
            foreach (var b in DetailsOf(row))
            {
                yield return new[] { "    " + b.Caption };
                var head = b.Captions.ToArray();
                if (head.Length > 0) head[0] = "    " + head[0];
                yield return head;
                foreach (var child in b.Rows)
                {
                    var line = new string[b.Texts.Count];
                    for (int i = 0; i < line.Length; i++) line[i] = (i == 0 ? "    " : "") + b.Texts[i](child);
                    yield return line;
                }
            }
        }
    }
}

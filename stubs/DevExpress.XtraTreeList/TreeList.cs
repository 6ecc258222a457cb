// Stand-in for DevExpress.XtraTreeList: a tree list that builds its nodes from a data table (KeyFieldName/ParentFieldName) and shows them in a tree view, and the tree-list lookup editor.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraTreeList.Columns;

namespace DevExpress.XtraTreeList.Data
{
    public enum UnboundColumnType { Bound, Integer, Decimal, DateTime, String, Boolean, Object }
}

namespace DevExpress.XtraTreeList.Columns
{
    /// <summary>A column of a tree list: the field it shows and its caption.</summary>
    public partial class TreeListColumn
    {
        internal TreeList Owner;
        private bool visible;
        private string fieldName = "", caption = "";
        public TreeListColumn() { AppearanceCell.Font = Control.DefaultFont; }
        public string FieldName { get => fieldName; set { fieldName = value ?? ""; Owner?.RefreshNodes(); } }
        public string Caption { get => caption; set { caption = value ?? ""; Owner?.RefreshNodes(); } }
        public bool Visible { get => visible; set { visible = value; Owner?.RefreshNodes(); } }
        public Data.UnboundColumnType UnboundType { get; set; }
        public AppearanceObject AppearanceCell { get; } = new AppearanceObject();
    }

    public partial class TreeListColumnCollection : CollectionBase
    {
        private readonly TreeList owner;
        internal TreeListColumnCollection(TreeList owner) { this.owner = owner; }
        public TreeListColumn this[int index] => (TreeListColumn)List[index];
        /// <summary>Adds a new column and returns it.</summary>
        public TreeListColumn Add() { var c = new TreeListColumn(); List.Add(c); return c; }
        public int Add(TreeListColumn column) { return List.Add(column); }
        protected override void OnInsertComplete(int index, object value) { ((TreeListColumn)value).Owner = owner; owner.RefreshNodes(); }
        protected override void OnRemoveComplete(int index, object value) { ((TreeListColumn)value).Owner = null; owner.RefreshNodes(); }
        protected override void OnClearComplete() { owner.RefreshNodes(); }
    }
}

namespace DevExpress.XtraTreeList
{
    public enum FilterMode { Default, Standard, Extended, Smart, ParentBranch, EntireBranch, Matches }

    public partial class TreeListOptionsBehavior
    {
        public bool Editable { get; set; } = true;
        public bool ReadOnly { get; set; }
    }

    public partial class TreeListOptionsView
    {
        public bool ShowAutoFilterRow { get; set; }
        public bool ShowColumns { get; set; } = true;
        public bool ShowIndicator { get; set; } = true;
        public bool ShowIndentAsRowStyle { get; set; }
        public bool EnableAppearanceEvenRow { get; set; }
        public bool EnableAppearanceOddRow { get; set; }
    }

    public partial class TreeListOptionsFilter
    {
        public bool ExpandNodesOnFiltering { get; set; }
        public FilterMode FilterMode { get; set; }
    }

    /// <summary>A node: one data row and its child rows.</summary>
    public partial class TreeListNode
    {
        internal TreeListNode(DataRow row) { Row = row; Nodes = new TreeListNodes(); }
        internal DataRow Row { get; private set; }
        public TreeListNodes Nodes { get; private set; }
    }

    public partial class TreeListNodes : List<TreeListNode> { }

    /// <summary>Shows the rows of its DataSource as a tree: a row hangs under the row whose KeyFieldName value equals its ParentFieldName value.</summary>
    public partial class TreeList : Control, ISupportInitialize
    {
        private readonly TreeView view = new TreeView { Dock = DockStyle.Fill, HideSelection = false, FullRowSelect = true };
        private readonly TextBox filter = new TextBox { Dock = DockStyle.Top, Visible = false };
        private object dataSource;
        private string filterText = "";

        public TreeList()
        {
            Columns = new TreeListColumnCollection(this);
            Nodes = new TreeListNodes();
            Controls.Add(view);
            Controls.Add(filter);
            filter.TextChanged += (s, e) => { filterText = filter.Text; RefreshNodes(); };
            view.KeyDown += (s, e) => OnKeyDown(e);
            view.DoubleClick += (s, e) => OnDoubleClick(e);
        }

        public TreeListColumnCollection Columns { get; private set; }
        public TreeListNodes Nodes { get; private set; }
        public TreeListOptionsBehavior OptionsBehavior { get; } = new TreeListOptionsBehavior();
        public TreeListOptionsView OptionsView { get; } = new TreeListOptionsView();
        public TreeListOptionsFilter OptionsFilter { get; } = new TreeListOptionsFilter();
        public string KeyFieldName { get; set; } = "ID";
        public string ParentFieldName { get; set; } = "ParentID";
        public string PreviewFieldName { get; set; } = "";
        public object DataSource { get => dataSource; set { dataSource = value; RefreshNodes(); } }

        public void BeginInit() { }
        public void EndInit() { RefreshNodes(); }

        public void ClearColumnsFilter() { filter.Text = ""; }

        /// <summary>The data row of the selected node.</summary>
        public DataRow GetFocusedDataRow() { return (view.SelectedNode?.Tag as TreeListNode)?.Row; }

        private DataTable Table => dataSource as DataTable ?? (dataSource as DataView)?.ToTable() ?? (dataSource as DataSet)?.Tables.Cast<DataTable>().FirstOrDefault();

        /// <summary>The text a row shows: its visible columns' values, else the preview field.</summary>
        private string TextOf(DataRow row)
        {
            var cols = Columns.Cast<TreeListColumn>().Where(c => c.Visible && row.Table.Columns.Contains(c.FieldName)).ToList();
            if (cols.Count > 0) return string.Join("  ", cols.Select(c => Convert.ToString(row[c.FieldName])));
            if (row.Table.Columns.Contains(PreviewFieldName)) return Convert.ToString(row[PreviewFieldName]);
            return Convert.ToString(row[0]);
        }

        /// <summary>Rebuilds the nodes from the data; with a filter text, only matching rows and their ancestors stay (the smart filter).</summary>
        internal void RefreshNodes()
        {
            Nodes.Clear();
            view.BeginUpdate();
            view.Nodes.Clear();
            filter.Visible = OptionsView.ShowAutoFilterRow;
            var table = Table;
            if (table != null && table.Rows.Count > 0)
            {
                bool hasKeys = table.Columns.Contains(KeyFieldName) && table.Columns.Contains(ParentFieldName);
                var byKey = new Dictionary<string, TreeListNode>();
                var all = new List<TreeListNode>();
                foreach (DataRow r in table.Rows)
                {
                    if (r.RowState == DataRowState.Deleted) continue;
                    var n = new TreeListNode(r);
                    all.Add(n);
                    if (hasKeys) { var k = Convert.ToString(r[KeyFieldName]); if (!byKey.ContainsKey(k)) byKey[k] = n; }
                }
                var parentOf = new Dictionary<TreeListNode, TreeListNode>();
                foreach (var n in all)
                {
                    TreeListNode parent = null;
                    if (hasKeys && byKey.TryGetValue(Convert.ToString(n.Row[ParentFieldName]), out parent) && parent != n) { parent.Nodes.Add(n); parentOf[n] = parent; }
                    else Nodes.Add(n);
                }
                HashSet<TreeListNode> keep = null;
                if (!string.IsNullOrEmpty(filterText))
                {
                    keep = new HashSet<TreeListNode>();
                    foreach (var n in all.Where(n => TextOf(n.Row).IndexOf(filterText, StringComparison.CurrentCultureIgnoreCase) >= 0))
                        for (var p = n; p != null && keep.Add(p); p = parentOf.TryGetValue(p, out var pp) ? pp : null) { }
                }
                foreach (var n in Nodes) AddViewNode(view.Nodes, n, keep);
                if (keep != null && OptionsFilter.ExpandNodesOnFiltering) view.ExpandAll();
            }
            view.EndUpdate();
        }

        private void AddViewNode(TreeNodeCollection into, TreeListNode n, HashSet<TreeListNode> keep)
        {
            if (keep != null && !keep.Contains(n)) return;
            var tn = new TreeNode(TextOf(n.Row)) { Tag = n };
            into.Add(tn);
            foreach (var c in n.Nodes) AddViewNode(tn.Nodes, c, keep);
        }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    /// <summary>Settings of a lookup editor whose drop-down is a tree list.</summary>
    public partial class RepositoryItemTreeListLookUpEdit : RepositoryItemLookUpEditBase
    {
        public DevExpress.XtraTreeList.TreeList TreeList { get; set; }
        public bool AutoComplete { get; set; } = true;
        public bool ShowFooter { get; set; } = true;
    }
}

namespace DevExpress.XtraEditors
{
    /// <summary>A lookup editor whose drop-down shows Properties.TreeList over the data source; picking a node sets EditValue to its ValueMember.</summary>
    public partial class TreeListLookUpEdit : LookUpEditBase
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemTreeListLookUpEdit(); }
        public new RepositoryItemTreeListLookUpEdit Properties => (RepositoryItemTreeListLookUpEdit)base.Properties;

        protected override Control CreatePopupControl()
        {
            var tree = Properties.TreeList ?? new DevExpress.XtraTreeList.TreeList();
            tree.DataSource = Properties.DataSource;
            if (tree.Columns.Count == 0 && !string.IsNullOrEmpty(Properties.DisplayMember))
            {
                var c = tree.Columns.Add();
                c.FieldName = Properties.DisplayMember;
                c.Visible = true;
            }
            tree.Size = new Size(Math.Max(Width, 250), 250);
            tree.DoubleClick -= Pick;
            tree.DoubleClick += Pick;
            return tree;
        }

        private void Pick(object sender, EventArgs e)
        {
            var row = ((DevExpress.XtraTreeList.TreeList)sender).GetFocusedDataRow();
            if (row != null) ClosePopup(true, RepositoryItemLookUpEditBase.GetFieldValue(row, Properties.ValueMember));
        }
    }
}

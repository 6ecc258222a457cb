// Stand-in for the tree-list control's own core that fragment 029 uses and does not hold (the control, its settings base, data and
// render helpers, nodes, rows, events, localizer); compiled into 029's assembly because it and 029's classes use each other.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Data.Filtering;
using DevExpress.Web.Data.Filtering.Helpers;
using DevExpress.Utils;
using DevExpress.Web.ASPxTreeList.Internal;
using DevExpress.Web.ASPxTreeList.Localization;
using DevExpress.Web.Data;
using DevExpress.Web.FilterControl;
using DevExpress.Web.Internal;

namespace DevExpress.Web.ASPxTreeList.Localization {
    public enum ASPxTreeListStringId {
        CommandCancel, CommandDelete, CommandEdit, CommandNew, CommandRecover, CommandUpdate, ConfirmDelete, ConfirmOnLosingBatchChanges,
        PopupEditFormCaption, RecursiveDeleteError, Toolbar_FullExpand, Toolbar_FullCollapse, Toolbar_ClearSorting, Toolbar_ShowCustomizationWindow,
        Toolbar_ExpandNode, Toolbar_CollapseNode, Toolbar_Refresh, Toolbar_NewRoot, Toolbar_New, Toolbar_Edit, Toolbar_Delete, Toolbar_ShowFooter,
        Toolbar_ShowFilterRow, Toolbar_ShowFilterRowMenu, Toolbar_ClearFilter, Toolbar_Update, Toolbar_Cancel, Toolbar_ExportTo
    }
    /// <summary>The tree list's texts: the id split into words, with the few that read differently.</summary>
    public static class ASPxTreeListLocalizer {
        static readonly Dictionary<ASPxTreeListStringId, string> texts = new Dictionary<ASPxTreeListStringId, string> {
            { ASPxTreeListStringId.ConfirmDelete, "Confirm Delete?" },
            { ASPxTreeListStringId.ConfirmOnLosingBatchChanges, "Are you sure you want to perform the action? All unsaved tree list data will be lost." },
            { ASPxTreeListStringId.PopupEditFormCaption, "Edit Form" },
            { ASPxTreeListStringId.RecursiveDeleteError, "The node has dependent nodes." },
        };
        /// <summary>
        /// Texts here are fixed English strings: a few come from the table above, and every other
        /// id is turned into words by trimming the "Command" or "Toolbar_" prefix and splitting the
        /// Pascal-case rest. The library's localizer instead takes its texts from localized
        /// resources, so they follow the current culture and a host can override them.
        /// </summary>
        public static string GetString(ASPxTreeListStringId id) {
            string text;
            if(texts.TryGetValue(id, out text)) return text;
            string name = id.ToString();
            foreach(string prefix in new[] { "Command", "Toolbar_" })
                if(name.StartsWith(prefix)) name = name.Substring(prefix.Length);
            return CommonUtils.SplitPascalCaseString(name);
        }
    }
}

namespace DevExpress.Web.ASPxTreeList {
    public enum TreeListCommandColumnButtonType { Edit, New, Delete, Update, Cancel, Recover, ApplyFilter, ClearFilter, ApplySearchPanelFilter, ClearSearchPanelFilter, Custom }
    public enum TreeListCustomButtonVisibility { AllNodes, BrowsableNode, EditableNode, Hidden }
    public enum TreeListColumnSortMode { Default, Value, DisplayText, Custom }
    public enum TreeListColumnEditCaptionLocation { Near, Top, None }
    public enum TreeListEditMode { Inline, EditForm, EditFormAndDisplayNode, PopupEditForm, Batch }
    public enum TreeListPagerMode { ShowAllNodes, ShowPager }
    public enum TreeListExpandCollapseAction { Button, NodeClick, NodeDblClick }
    public enum TreeListFilterMode { Auto, ParentBranch, EntireBranch, Nodes, Extended }
    public enum TreeListRowIndentType { None, Root, First, Middle, Last, Single }

    /// <summary>Base of the tree list's settings groups: copies through Assign(TreeListSettingsBase).</summary>
    public class TreeListSettingsBase : PropertiesBase {
        public TreeListSettingsBase(IPropertiesOwner treeList) : base(treeList) { }
        public ASPxTreeList TreeList { get { return Owner as ASPxTreeList; } }
        public virtual void Assign(TreeListSettingsBase source) { base.Assign(source); }
        public override void Assign(PropertiesBase source) {
            TreeListSettingsBase settings = source as TreeListSettingsBase;
            if(settings != null) Assign(settings); else base.Assign(source);
        }
    }

    /// <summary>The tree list's view settings.</summary>
    public class TreeListSettings : TreeListSettingsBase {
        public TreeListSettings(IPropertiesOwner treeList) : base(treeList) { }
        public bool ShowColumnHeaders { get { return GetBoolProperty("ShowColumnHeaders", true); } set { SetBoolProperty("ShowColumnHeaders", true, value); LayoutChanged(); } }
        public bool ShowTreeLines { get { return GetBoolProperty("ShowTreeLines", true); } set { SetBoolProperty("ShowTreeLines", true, value); LayoutChanged(); } }
        public bool ShowFilterRow { get { return GetBoolProperty("ShowFilterRow", false); } set { SetBoolProperty("ShowFilterRow", false, value); LayoutChanged(); } }
        public bool ShowFilterRowMenu { get { return GetBoolProperty("ShowFilterRowMenu", false); } set { SetBoolProperty("ShowFilterRowMenu", false, value); LayoutChanged(); } }
        public bool ShowHeaderFilterButton { get { return GetBoolProperty("ShowHeaderFilterButton", false); } set { SetBoolProperty("ShowHeaderFilterButton", false, value); LayoutChanged(); } }
        public bool ShowFooter { get { return GetBoolProperty("ShowFooter", false); } set { SetBoolProperty("ShowFooter", false, value); LayoutChanged(); } }
        public AutoFilterCondition AutoFilterCondition { get { return GetEnumProperty("AutoFilterCondition", AutoFilterCondition.Default); } set { SetEnumProperty("AutoFilterCondition", AutoFilterCondition.Default, value); } }
        public override void Assign(TreeListSettingsBase source) {
            base.Assign(source);
        }
    }

    /// <summary>Batch editing options of the tree list.</summary>
    public class TreeListBatchEditSettings : TreeListSettingsBase {
        public TreeListBatchEditSettings(IPropertiesOwner treeList) : base(treeList) { }
        public bool ShowConfirmOnLosingChanges { get { return GetBoolProperty("ShowConfirmOnLosingChanges", true); } set { SetBoolProperty("ShowConfirmOnLosingChanges", true, value); } }
        public bool AllowValidationOnEndEdit { get { return GetBoolProperty("AllowValidationOnEndEdit", true); } set { SetBoolProperty("AllowValidationOnEndEdit", true, value); } }
    }

    /// <summary>The tree list's export styles: one appearance per part.</summary>
    public class TreeListExportStyles : PropertiesBase {
        readonly Dictionary<string, TreeListExportAppearance> styles = new Dictionary<string, TreeListExportAppearance>();
        public TreeListExportStyles(IPropertiesOwner owner) : base(owner) { }
        TreeListExportAppearance Get(string name) {
            TreeListExportAppearance style;
            if(!styles.TryGetValue(name, out style)) styles[name] = style = new TreeListExportAppearance();
            return style;
        }
        public TreeListExportAppearance Default { get { return Get("Default"); } }
        public TreeListExportAppearance Header { get { return Get("Header"); } }
        public TreeListExportAppearance Cell { get { return Get("Cell"); } }
        public TreeListExportAppearance Indent { get { return Get("Indent"); } }
        public TreeListExportAppearance Preview { get { return Get("Preview"); } }
        public TreeListExportAppearance Footer { get { return Get("Footer"); } }
        public TreeListExportAppearance GroupFooter { get { return Get("GroupFooter"); } }
        public TreeListExportAppearance HyperLink { get { return Get("HyperLink"); } }
        public TreeListExportAppearance Image { get { return Get("Image"); } }
        /// <summary>The appearance of a part merged over the default one.</summary>
        public TreeListExportAppearance GetMerged(string name) {
            TreeListExportAppearance result = new TreeListExportAppearance();
            result.CopyFrom(Get(name));
            result.MergeWith(Default);
            return result;
        }
    }

    /// <summary>The styles of the tree list's parts.</summary>
    public class TreeListStyles : StylesBase {
        public TreeListStyles(ISkinOwner owner) : base(owner) { }
        public TreeListNodeStyle Node { get { return (TreeListNodeStyle)GetStyle("Node"); } }
        public TreeListAlternatingNodeStyle AlternatingNode { get { return (TreeListAlternatingNodeStyle)GetStyle("AlternatingNode"); } }
        public TreeListHeaderStyle Header { get { return (TreeListHeaderStyle)GetStyle("Header"); } }
        public TreeListCellStyle Cell { get { return (TreeListCellStyle)GetStyle("Cell"); } }
        public TreeListIndentStyle Indent { get { return (TreeListIndentStyle)GetStyle("Indent"); } }
        public TreeListTreeLineStyle TreeLineRoot { get { return (TreeListTreeLineStyle)GetStyle("TreeLineRoot"); } }
        public TreeListTreeLineStyle TreeLineFirst { get { return (TreeListTreeLineStyle)GetStyle("TreeLineFirst"); } }
        public TreeListTreeLineStyle TreeLineMiddle { get { return (TreeListTreeLineStyle)GetStyle("TreeLineMiddle"); } }
        public TreeListTreeLineStyle TreeLineLast { get { return (TreeListTreeLineStyle)GetStyle("TreeLineLast"); } }
        public TreeListCellStyle FocusedCell { get { return (TreeListCellStyle)GetStyle("FocusedCell"); } }
        public TreeListCellStyle BatchEditCell { get { return (TreeListCellStyle)GetStyle("BatchEditCell"); } }
        public TreeListCellStyle BatchEditModifiedCell { get { return (TreeListCellStyle)GetStyle("BatchEditModifiedCell"); } }
        public TreeListNodeStyle BatchEditDeletedNode { get { return (TreeListNodeStyle)GetStyle("BatchEditDeletedNode"); } }
        public TreeListNodeStyle BatchEditNewNode { get { return (TreeListNodeStyle)GetStyle("BatchEditNewNode"); } }
        protected override void PopulateStyleInfoList(List<StyleInfo> list) {
            base.PopulateStyleInfoList(list);
            list.Add(new StyleInfo("Node", () => new TreeListNodeStyle { CssClass = "dxtlNode" }));
            list.Add(new StyleInfo("AlternatingNode", () => new TreeListAlternatingNodeStyle { CssClass = "dxtlAltNode" }));
            list.Add(new StyleInfo("Header", () => new TreeListHeaderStyle { CssClass = "dxtlHeader" }));
            list.Add(new StyleInfo("Cell", () => new TreeListCellStyle()));
            list.Add(new StyleInfo("Indent", () => new TreeListIndentStyle { CssClass = "dxtlIndent" }));
            foreach(string line in new[] { "Root", "First", "Middle", "Last" })
                list.Add(new StyleInfo("TreeLine" + line, () => new TreeListTreeLineStyle { CssClass = "dxtl" + line.Substring(0, 1) }));
            list.Add(new StyleInfo("FocusedCell", () => new TreeListCellStyle { CssClass = "dxtlFocusedCell" }));
            list.Add(new StyleInfo("BatchEditCell", () => new TreeListCellStyle { CssClass = "dxtlBECell" }));
            list.Add(new StyleInfo("BatchEditModifiedCell", () => new TreeListCellStyle { CssClass = "dxtlBEModifiedCell" }));
            list.Add(new StyleInfo("BatchEditDeletedNode", () => new TreeListNodeStyle { CssClass = "dxtlBEDeletedNode" }));
            list.Add(new StyleInfo("BatchEditNewNode", () => new TreeListNodeStyle { CssClass = "dxtlBENewNode" }));
        }
    }

    public class TreeListFilterCellStyle : TreeListCellStyle { }

    // template containers
    public class TreeListTemplateContainerBase : Control, INamingContainer {
        public TreeListTemplateContainerBase(ASPxTreeList treeList) { TreeList = treeList; }
        public ASPxTreeList TreeList { get; private set; }
    }
    public class TreeListHeaderTemplateContainer : TreeListTemplateContainerBase {
        public TreeListHeaderTemplateContainer(ASPxTreeList treeList, TreeListColumn column) : base(treeList) { Column = column; }
        public TreeListColumn Column { get; private set; }
    }
    public class TreeListFooterCellTemplateContainer : TreeListHeaderTemplateContainer {
        public TreeListFooterCellTemplateContainer(ASPxTreeList treeList, TreeListColumn column) : base(treeList, column) { }
    }
    public class TreeListDataCellTemplateContainer : TreeListTemplateContainerBase {
        public TreeListDataCellTemplateContainer(ASPxTreeList treeList, TreeListDataColumn column, TreeListNode node) : base(treeList) { Column = column; Node = node; }
        public TreeListDataColumn Column { get; private set; }
        public TreeListNode Node { get; private set; }
        public object Value { get { return Node != null ? Node.GetValue(Column.FieldName) : null; } }
        public string Text { get { return Column.PropertiesEdit.GetDisplayText(Value); } }
    }
    public class TreeListEditCellTemplateContainer : TreeListDataCellTemplateContainer {
        public TreeListEditCellTemplateContainer(ASPxTreeList treeList, TreeListDataColumn column, TreeListNode node) : base(treeList, column, node) { }
    }

    /// <summary>A node of the tree: its key, data item, children and expanded state.</summary>
    public class TreeListNode {
        readonly List<TreeListNode> childNodes = new List<TreeListNode>();
        internal TreeListNode(string key, object dataItem, TreeListDataHelper helper) { Key = key; DataItem = dataItem; Helper = helper; }
        internal TreeListDataHelper Helper { get; private set; }
        public string Key { get; private set; }
        public object DataItem { get; internal set; }
        public TreeListNode ParentNode { get; internal set; }
        public IList<TreeListNode> ChildNodes { get { return childNodes; } }
        public bool HasChildren { get { return childNodes.Count > 0; } }
        public bool Expanded { get; set; }
        public int Level { get { int level = 0; for(TreeListNode n = ParentNode; n != null && n.ParentNode != null; n = n.ParentNode) level++; return level; } }
        public object GetValue(string fieldName) {
            if(DataItem == null || string.IsNullOrEmpty(fieldName)) return null;
            PropertyDescriptor property = Helper.FindPropertyDescriptor(fieldName);
            return property != null ? property.GetValue(DataItem) : null;
        }
        public object this[string fieldName] { get { return GetValue(fieldName); } }
        /// <summary>The text key of a node for a key value.</summary>
        public static string PrepareKey(object keyValue) {
            if(keyValue == null || keyValue is DBNull) return string.Empty;
            return Convert.ToString(keyValue, CultureInfo.InvariantCulture);
        }
    }

    /// <summary>Walks a node's descendants in display order, optionally only through expanded nodes.</summary>
    public class TreeListNodeIterator {
        readonly TreeListNode start;
        readonly bool onlyExpanded;
        public TreeListNodeIterator(TreeListNode start, bool onlyExpanded) { this.start = start; this.onlyExpanded = onlyExpanded; }
        public IEnumerable<TreeListNode> All {
            get {
                Stack<IEnumerator<TreeListNode>> stack = new Stack<IEnumerator<TreeListNode>>();
                stack.Push(start.ChildNodes.GetEnumerator());
                while(stack.Count > 0) {
                    IEnumerator<TreeListNode> e = stack.Peek();
                    if(!e.MoveNext()) { stack.Pop(); continue; }
                    yield return e.Current;
                    if(!onlyExpanded || e.Current.Expanded) stack.Push(e.Current.ChildNodes.GetEnumerator());
                }
            }
        }
    }

    // events
    public class ASPxTreeListEditorCreateEventArgs : ASPxGridEditorCreateEventArgs {
        public ASPxTreeListEditorCreateEventArgs(TreeListDataColumn column, EditPropertiesBase editorProperties, object value) : base(editorProperties, value) { Column = column; }
        public TreeListDataColumn Column { get; private set; }
    }
    public class ASPxTreeListEditorEventArgs : ASPxGridEditorEventArgs {
        public ASPxTreeListEditorEventArgs(TreeListDataColumn column, ASPxEditBase editor, string nodeKey, object value) : base(editor, value) { Column = column; NodeKey = nodeKey; }
        public TreeListDataColumn Column { get; private set; }
        public string NodeKey { get; private set; }
    }
    public class ASPxTreeListAutoFilterEventArgs : GridAutoFilterEventArgs {
        public ASPxTreeListAutoFilterEventArgs(TreeListDataColumn column, CriteriaOperator criteria, GridViewAutoFilterEventKind kind, string value) : base(criteria, kind, value) { Column = column; }
        public TreeListDataColumn Column { get; private set; }
    }
    public class ASPxTreeListOnClickRowFilterEventArgs : GridOnClickRowFilterEventArgs {
        public ASPxTreeListOnClickRowFilterEventArgs(GridViewAutoFilterEventKind kind) : base(kind) { }
    }
    public class ASPxTreeListInsertNodeInfo {
        public ASPxTreeListInsertNodeInfo(ASPxDataInsertValues values) { Values = values; ChildNodes = new List<ASPxTreeListInsertNodeInfo>(); }
        public ASPxDataInsertValues Values { get; private set; }
        public List<ASPxTreeListInsertNodeInfo> ChildNodes { get; private set; }
    }
    public class ASPxTreeListBatchUpdateEventArgs : EventArgs {
        public ASPxTreeListBatchUpdateEventArgs() { InsertNodes = new List<ASPxTreeListInsertNodeInfo>(); UpdateValues = new List<ASPxDataUpdateValues>(); DeleteValues = new List<ASPxDataDeleteValues>(); }
        public List<ASPxTreeListInsertNodeInfo> InsertNodes { get; private set; }
        public List<ASPxDataUpdateValues> UpdateValues { get; private set; }
        public List<ASPxDataDeleteValues> DeleteValues { get; private set; }
        public bool Handled { get; set; }
    }
    public class TreeListNodeValidationEventArgs : EventArgs {
        public TreeListNodeValidationEventArgs(bool isNewNode) {
            IsNewNode = isNewNode; NewValues = new OrderedDictionary(); OldValues = new OrderedDictionary(); Keys = new OrderedDictionary(); Errors = new Dictionary<string, string>();
        }
        public bool IsNewNode { get; private set; }
        public OrderedDictionary NewValues { get; private set; }
        public OrderedDictionary OldValues { get; private set; }
        public OrderedDictionary Keys { get; private set; }
        public Dictionary<string, string> Errors { get; private set; }
        public string NodeError { get; set; }
        public bool HasErrors { get { return Errors.Count > 0 || !string.IsNullOrEmpty(NodeError); } }
    }

    /// <summary>The tree-list control: columns and settings, data bound into a tree by KeyFieldName/ParentFieldName, filter and sort,
    /// batch editing, and a render path that writes the header and the visible nodes as a table.</summary>
    public class ASPxTreeList : ASPxWebControl, IWebColumnsOwner, IDataSourceViewSchemaAccessor, IBatchEditHelperOwner {
        static readonly object EventAutoFilterEditorCreate = new object(), EventAutoFilterEditorInitialize = new object(), EventProcessColumnAutoFilter = new object(),
            EventProcessOnClickRowFilter = new object(), EventNodeValidating = new object(), EventInitNewNode = new object(), EventBatchUpdate = new object();
        readonly Dictionary<string, CriteriaOperator> columnFilters = new Dictionary<string, CriteriaOperator>();

        public ASPxTreeList() {
            Columns = new TreeListColumnCollection(this);
            Settings = new TreeListSettings(this);
            SettingsBehavior = new TreeListSettingsBehavior(this);
            SettingsEditing = new TreeListSettingsEditing(this);
            SettingsDataSecurity = new TreeListSettingsDataSecurity(this);
            SettingsLoadingPanel = new TreeListSettingsLoadingPanel(this);
            SettingsPager = new TreeListSettingsPager(this);
            SettingsText = new TreeListSettingsText(this);
            SettingsSearchPanel = new TreeListSettingsSearchPanel(this);
            Styles = new TreeListStyles(this);
            StylesPopup = new TreeListPopupControlStyles(this);
            StylesEditors = new StylesBase(this);
            ImagesEditors = new StylesBase(this);
            RenderHelper = new TreeListRenderHelper(this);
            TreeDataHelper = new TreeListDataHelper(this);
            FilterHelper = new TreeListFilterHelper(this);
            BatchEditHelper = new TreeListBatchEditHelper(this);
            Initialized = true;
        }

        public TreeListColumnCollection Columns { get; private set; }
        public TreeListSettings Settings { get; private set; }
        public TreeListSettingsBehavior SettingsBehavior { get; private set; }
        public TreeListSettingsEditing SettingsEditing { get; private set; }
        public TreeListSettingsDataSecurity SettingsDataSecurity { get; private set; }
        public TreeListSettingsLoadingPanel SettingsLoadingPanel { get; private set; }
        public TreeListSettingsPager SettingsPager { get; private set; }
        public TreeListSettingsText SettingsText { get; private set; }
        public TreeListSettingsSearchPanel SettingsSearchPanel { get; private set; }
        public TreeListStyles Styles { get; private set; }
        public TreeListPopupControlStyles StylesPopup { get; private set; }
        public StylesBase StylesEditors { get; private set; }
        public StylesBase ImagesEditors { get; private set; }
        public string ClientInstanceName { get { return ClientInstanceNameInternal; } set { ClientInstanceNameInternal = value; } }
        public string KeyFieldName { get { return GetStringProperty("KeyFieldName", string.Empty); } set { SetStringProperty("KeyFieldName", string.Empty, value); } }
        public string ParentFieldName { get { return GetStringProperty("ParentFieldName", string.Empty); } set { SetStringProperty("ParentFieldName", string.Empty, value); } }
        public bool AutoGenerateColumns { get { return GetBoolProperty("AutoGenerateColumns", true); } set { SetBoolProperty("AutoGenerateColumns", true, value); } }
        public object DataSource { get; set; }
        public string DataSourceID { get; set; }

        protected internal TreeListRenderHelper RenderHelper { get; private set; }
        protected internal TreeListDataHelper TreeDataHelper { get; private set; }
        protected internal TreeListFilterHelper FilterHelper { get; private set; }
        protected internal TreeListBatchEditHelper BatchEditHelper { get; private set; }
        protected internal bool Initialized { get; private set; }
        public TreeListNode RootNode { get { return TreeDataHelper.Root; } }

        // events of the page
        public event EventHandler<ASPxTreeListEditorCreateEventArgs> AutoFilterCellEditorCreate { add { Events.AddHandler(EventAutoFilterEditorCreate, value); } remove { Events.RemoveHandler(EventAutoFilterEditorCreate, value); } }
        public event EventHandler<ASPxTreeListEditorEventArgs> AutoFilterCellEditorInitialize { add { Events.AddHandler(EventAutoFilterEditorInitialize, value); } remove { Events.RemoveHandler(EventAutoFilterEditorInitialize, value); } }
        public event EventHandler<ASPxTreeListAutoFilterEventArgs> ProcessColumnAutoFilter { add { Events.AddHandler(EventProcessColumnAutoFilter, value); } remove { Events.RemoveHandler(EventProcessColumnAutoFilter, value); } }
        public event EventHandler<ASPxTreeListOnClickRowFilterEventArgs> ProcessOnClickRowFilter { add { Events.AddHandler(EventProcessOnClickRowFilter, value); } remove { Events.RemoveHandler(EventProcessOnClickRowFilter, value); } }
        public event EventHandler<TreeListNodeValidationEventArgs> NodeValidating { add { Events.AddHandler(EventNodeValidating, value); } remove { Events.RemoveHandler(EventNodeValidating, value); } }
        public event EventHandler<ASPxDataInitNewRowEventArgs> InitNewNode { add { Events.AddHandler(EventInitNewNode, value); } remove { Events.RemoveHandler(EventInitNewNode, value); } }
        public event EventHandler<ASPxTreeListBatchUpdateEventArgs> BatchUpdate { add { Events.AddHandler(EventBatchUpdate, value); } remove { Events.RemoveHandler(EventBatchUpdate, value); } }
        void Raise<T>(object key, T args) where T : EventArgs {
            EventHandler<T> handler = (EventHandler<T>)Events[key];
            if(handler != null) handler(this, args);
        }
        protected internal void RaiseAutoFilterEditorCreate(ASPxTreeListEditorCreateEventArgs e) { Raise(EventAutoFilterEditorCreate, e); }
        protected internal void RaiseAutoFilterEditorInitialize(ASPxTreeListEditorEventArgs e) { Raise(EventAutoFilterEditorInitialize, e); }
        protected internal void RaiseProcessColumnAutoFilter(ASPxTreeListAutoFilterEventArgs e) { Raise(EventProcessColumnAutoFilter, e); }
        protected internal void RaiseProcessOnClickRowFilter(ASPxTreeListOnClickRowFilterEventArgs e) { Raise(EventProcessOnClickRowFilter, e); }
        protected internal void RaiseNodeValidating(TreeListNodeValidationEventArgs e) { Raise(EventNodeValidating, e); }
        protected internal void RaiseInitNewNode(ASPxDataInitNewRowEventArgs e) { Raise(EventInitNewNode, e); }
        protected internal void RaiseBatchUpdate(ASPxTreeListBatchUpdateEventArgs e) { Raise(EventBatchUpdate, e); }

        // columns
        public TreeListDataColumn FindDataColumn(string fieldName) {
            return RenderHelper.AllDataColumns.FirstOrDefault(c => c.FieldName == fieldName);
        }
        protected internal int GetColumnGlobalIndex(TreeListColumn column) { return Columns.IndexOf(column); }
        void IWebColumnsOwner.OnColumnCollectionChanged() { LayoutChanged(); }

        // sorting: the sorted columns in SortIndex order, each index unique
        protected internal void UpdateDataColumnSortIndex(TreeListDataColumn column, int index) {
            List<TreeListDataColumn> sorted = RenderHelper.AllDataColumns.Where(c => c.SortIndex > -1 && c != column).OrderBy(c => c.SortIndex).ToList();
            if(index > -1) sorted.Insert(Math.Min(index, sorted.Count), column);
            else column.SetSortIndex(-1);
            for(int i = 0; i < sorted.Count; i++) sorted[i].SetSortIndex(i);
            if(index > -1 && column.SortOrder == DevExpress.Data.ColumnSortOrder.None) column.SetSortOrder(DevExpress.Data.ColumnSortOrder.Ascending);
            OnSortChanged();
        }
        protected internal void UpdateDataColumnSortOrder(TreeListDataColumn column, DevExpress.Data.ColumnSortOrder order) {
            column.SetSortOrder(order);
            if(order == DevExpress.Data.ColumnSortOrder.None) UpdateDataColumnSortIndex(column, -1);
            else if(column.SortIndex < 0) UpdateDataColumnSortIndex(column, int.MaxValue);
            else OnSortChanged();
        }
        protected internal void OnSortChanged() { TreeDataHelper.Invalidate(); LayoutChanged(); }

        // filtering
        public void AutoFilterByColumn(TreeListDataColumn column, string value) {
            Dictionary<string, CriteriaOperator> criteria = FilterHelper.CreateMultiColumnAutoFilter(new Dictionary<TreeListDataColumn, string> { { column, value } });
            foreach(KeyValuePair<string, CriteriaOperator> pair in criteria) {
                if(ReferenceEquals(pair.Value, null)) columnFilters.Remove(pair.Key); else columnFilters[pair.Key] = pair.Value;
            }
            OnFilterChanged(true);
        }
        protected internal CriteriaOperator GetColumnFilter(string fieldName) { CriteriaOperator c; return columnFilters.TryGetValue(fieldName, out c) ? c : null; }
        /// <summary>True when the node fits every column filter, or, as the behaviour's filter mode says, a node of its branch does:
        /// a descendant (Extended, Auto, ParentBranch) or also an ancestor (EntireBranch); Nodes shows only the nodes that fit.</summary>
        protected internal bool IsNodeVisibleByFilter(TreeListNode node) {
            if(columnFilters.Count == 0 || NodeFitsFilter(node)) return true;
            TreeListFilterMode mode = SettingsBehavior.FilterMode;
            if(mode == TreeListFilterMode.Nodes) return false;
            if(new TreeListNodeIterator(node, false).All.Any(NodeFitsFilter)) return true;
            if(mode != TreeListFilterMode.EntireBranch) return false;
            for(TreeListNode parent = node.ParentNode; parent != null; parent = parent.ParentNode)
                if(NodeFitsFilter(parent)) return true;
            return false;
        }
        bool NodeFitsFilter(TreeListNode node) {
            foreach(CriteriaOperator criteria in columnFilters.Values)
                if(node.DataItem == null || !criteria.Fit(node.DataItem)) return false;
            return true;
        }
        protected internal void OnFilterChanged(bool resetPageIndex) { LayoutChanged(); }

        // editing
        protected internal bool CanLoadClientValue(string fieldName) {
            TreeListDataColumn column = FindDataColumn(fieldName);
            if(column == null) return SettingsDataSecurity.AllowReadUnlistedFieldsFromClientApi == DefaultBoolean.True;
            return !(column.ReadOnly && SettingsDataSecurity.PreventLoadClientValuesForReadOnlyColumns == DefaultBoolean.True);
        }
        protected internal void DeleteNodeInternal(string key) { TreeDataHelper.DeleteNode(key); }
        protected internal DataSourceView GetDataSourceView() {
            IDataSource source = DataSourceID != null && Page != null ? Page.FindControl(DataSourceID) as IDataSource : DataSource as IDataSource;
            return source != null ? source.GetView(string.Empty) : null;
        }
        object IDataSourceViewSchemaAccessor.DataSourceViewSchema { get; set; }
        ASPxWebControl IBatchEditHelperOwner.Control { get { return this; } }
        IGridDataSecuritySettings IBatchEditHelperOwner.DataSecuritySettings { get { return SettingsDataSecurity; } }
        IEnumerable<IWebGridDataColumnBase> IBatchEditHelperOwner.EditColumns { get { return RenderHelper.EditColumns; } }

        /// <summary>Binds the data source into the node tree and makes columns for its fields when AutoGenerateColumns is on.</summary>
        public override void DataBind() {
            TreeDataHelper.Invalidate();
            TreeDataHelper.EnsureTree();
            if(AutoGenerateColumns && Columns.Count == 0) {
                foreach(PropertyDescriptor property in TreeDataHelper.Properties) {
                    if(property.Name == KeyFieldName || property.Name == ParentFieldName) continue;
                    TreeListDataColumn column = TreeListDataColumn.CreateInstance(property.PropertyType);
                    column.FieldName = property.Name;
                    column.AutoGenerated = true;
                    Columns.Add(column);
                }
                AutoGenerateColumns = true;
            }
            LayoutChanged();
        }
        public void ExpandAll() { foreach(TreeListNode node in new TreeListNodeIterator(RootNode, false).All) node.Expanded = true; LayoutChanged(); }
        public void CollapseAll() { foreach(TreeListNode node in new TreeListNodeIterator(RootNode, false).All) node.Expanded = false; LayoutChanged(); }

        protected override string GetClientObjectClassName() { return "ASPxClientTreeList"; }
        protected override bool HasFunctionalityScripts() { return true; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void GetCreateClientObjectProperties(IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            properties.Add("keyFieldName", KeyFieldName);
            properties.Add("editMode", (int)SettingsEditing.Mode);
            properties.Add("confirmDelete", SettingsEditing.ConfirmDelete ? SettingsText.ConfirmDelete : string.Empty);
        }
        protected override void CreateControlHierarchy() {
            TreeDataHelper.EnsureTree();
            Controls.Add(RenderHelper.CreateTable());
        }
    }

    /// <summary>The tree list's data: the items of the data source arranged into nodes by key and parent key, sorted as the columns say.</summary>
    public class TreeListDataHelper {
        readonly Dictionary<string, TreeListNode> nodes = new Dictionary<string, TreeListNode>();
        PropertyDescriptorCollection properties;
        TreeListNode root;
        public TreeListDataHelper(ASPxTreeList treeList) { TreeList = treeList; }
        public ASPxTreeList TreeList { get; private set; }
        public TreeListNode Root { get { EnsureTree(); return root; } }
        public PropertyDescriptorCollection Properties { get { EnsureTree(); return properties; } }
        public void Invalidate() { root = null; }

        /// <summary>
        /// Items are read only from DataSource (a DataTable's default view, an IListSource's list
        /// or any IEnumerable), and DataSourceID is never read here. A tree list bound only through
        /// DataSourceID therefore gets an empty tree in this stub, unlike the library, which binds
        /// to the data source control that DataSourceID names. DataSourceID is used only when
        /// editing, through GetDataSourceView.
        /// </summary>
        IEnumerable GetItems() {
            object source = TreeList.DataSource;
            System.Data.DataTable table = source as System.Data.DataTable;
            if(table != null) return table.DefaultView;
            IListSource listSource = source as IListSource;
            if(listSource != null) return listSource.GetList();
            return source as IEnumerable ?? new object[0];
        }

        public void EnsureTree() {
            if(root != null) return;
            Dictionary<string, bool> expanded = nodes.Values.ToDictionary(n => n.Key, n => n.Expanded);
            nodes.Clear();
            root = new TreeListNode(string.Empty, null, this) { Expanded = true };
            IEnumerable items = GetItems();
            properties = global::DevExpress.Data.Browsing.DataSourceHelper.GetItemProperties(items);
            PropertyDescriptor key = properties.Find(TreeList.KeyFieldName, true), parent = properties.Find(TreeList.ParentFieldName, true);
            List<TreeListNode> all = new List<TreeListNode>();
            foreach(object item in items) {
                string nodeKey = key != null ? TreeListNode.PrepareKey(key.GetValue(item)) : all.Count.ToString(CultureInfo.InvariantCulture);
                TreeListNode node = new TreeListNode(nodeKey, item, this);
                bool wasExpanded;
                node.Expanded = expanded.TryGetValue(nodeKey, out wasExpanded) ? wasExpanded : TreeList.SettingsBehavior.AutoExpandAllNodes;
                nodes[nodeKey] = node;
                all.Add(node);
            }
            foreach(TreeListNode node in all) {
                TreeListNode parentNode = null;
                if(parent != null) nodes.TryGetValue(TreeListNode.PrepareKey(parent.GetValue(node.DataItem)), out parentNode);
                if(parentNode == null || parentNode == node) parentNode = root;
                node.ParentNode = parentNode;
                parentNode.ChildNodes.Add(node);
            }
            SortChildren(root);
        }
        void SortChildren(TreeListNode node) {
            List<TreeListDataColumn> sorted = TreeList.RenderHelper.AllDataColumns.Where(c => c.SortIndex > -1 && c.SortOrder != DevExpress.Data.ColumnSortOrder.None).OrderBy(c => c.SortIndex).ToList();
            if(sorted.Count > 0) {
                List<TreeListNode> children = node.ChildNodes.ToList();
                children.Sort((a, b) => {
                    foreach(TreeListDataColumn column in sorted) {
                        int result = DevExpress.Utils.Internal.ValueComparer.Compare(a.GetValue(column.FieldName), b.GetValue(column.FieldName));
                        if(result != 0) return column.SortOrder == DevExpress.Data.ColumnSortOrder.Descending ? -result : result;
                    }
                    return 0;
                });
                node.ChildNodes.Clear();
                foreach(TreeListNode child in children) node.ChildNodes.Add(child);
            }
            foreach(TreeListNode child in node.ChildNodes) SortChildren(child);
        }

        public TreeListNode GetNodeByKey(string key) { EnsureTree(); TreeListNode node; return key != null && nodes.TryGetValue(key, out node) ? node : null; }
        public void SetNodeExpanded(string key, bool expanded) { TreeListNode node = GetNodeByKey(key); if(node != null) node.Expanded = expanded; }
        public TreeListNodeIterator CreateNodeIterator(TreeListNode start, bool onlyExpanded) { return new TreeListNodeIterator(start ?? Root, onlyExpanded); }
        public PropertyDescriptor FindPropertyDescriptor(string fieldName) { return string.IsNullOrEmpty(fieldName) ? null : Properties.Find(fieldName, true); }
        public Type GetFieldType(string fieldName) { PropertyDescriptor p = FindPropertyDescriptor(fieldName); return p != null ? p.PropertyType : typeof(object); }
        /// <summary>A node key typed back as the key field's type.</summary>
        public object ConvertKeyValue(string value) {
            PropertyDescriptor key = FindPropertyDescriptor(TreeList.KeyFieldName);
            if(key == null || value == null) return value;
            return new DevExpress.Data.DataColumnInfo(key, true).ConvertValue(value);
        }
        public object ConvertEditingValue(object value, string fieldName) {
            PropertyDescriptor p = FindPropertyDescriptor(fieldName);
            if(p == null || value == null || "".Equals(value)) return value;
            try { return new DevExpress.Data.DataColumnInfo(p, true).ConvertValue(value); } catch(FormatException) { return value; }
        }

        /// <summary>The parameters that the data source's view takes for the operation, or null when it declares none.</summary>
        public ParameterCollection GetDataSourceParameters(DataSourceView view, GetDataSourceParametersMode mode) {
            SqlDataSourceView sql = view as SqlDataSourceView;
            if(sql != null) return mode == GetDataSourceParametersMode.Insert ? sql.InsertParameters : mode == GetDataSourceParametersMode.Update ? sql.UpdateParameters : sql.DeleteParameters;
            ObjectDataSourceView obj = view as ObjectDataSourceView;
            if(obj != null) return mode == GetDataSourceParametersMode.Insert ? obj.InsertParameters : mode == GetDataSourceParametersMode.Update ? obj.UpdateParameters : obj.DeleteParameters;
            return null;
        }

        DataSourceView EditableView() {
            DataSourceView view = TreeList.GetDataSourceView();
            if(view == null) throw new NotSupportedException("The tree list has no data source control that can change its data.");
            return view;
        }
        public void InsertNodeDataCore(ASPxDataInsertingEventArgs args) {
            EditableView().Insert(args.NewValues, (rows, e) => { if(e != null) throw e; return true; });
            Invalidate();
        }
        public void UpdateNodeDataCore(ASPxDataUpdatingEventArgs args) {
            EditableView().Update(args.Keys, args.NewValues, args.OldValues, (rows, e) => { if(e != null) throw e; return true; });
            Invalidate();
        }
        public void DeleteNode(string key) {
            TreeListNode node = GetNodeByKey(key);
            if(node == null) return;
            if(node.HasChildren && !TreeList.SettingsEditing.AllowRecursiveDelete)
                throw new InvalidOperationException(ASPxTreeListLocalizer.GetString(ASPxTreeListStringId.RecursiveDeleteError));
            OrderedDictionary keys = new OrderedDictionary { { TreeList.KeyFieldName, ConvertKeyValue(key) } };
            EditableView().Delete(keys, null, (rows, e) => { if(e != null) throw e; return true; });
            Invalidate();
        }

        TreeListNode fakeNewNode;
        /// <summary>The placeholder node of a node being added, kept only outside batch mode.</summary>
        public void RefreshFakeNewNode() {
            if(TreeList.SettingsEditing.Mode == TreeListEditMode.Batch) fakeNewNode = null;
            else if(fakeNewNode == null && EditingNewNode) fakeNewNode = new TreeListNode("DXNEWNODE", null, this);
        }
        public bool EditingNewNode { get; set; }
        public string EditingNodeKey { get; set; }
        public void ResetEditing() { EditingNodeKey = null; EditingNewNode = false; fakeNewNode = null; }
    }

    /// <summary>Builds the tree list's markup and answers the style and script questions of its parts.</summary>
    public class TreeListRenderHelper {
        public const string RootNodeClientKey = "DXROOT";
        public TreeListRenderHelper(ASPxTreeList treeList) { TreeList = treeList; }
        public ASPxTreeList TreeList { get; private set; }

        public List<TreeListDataColumn> AllDataColumns { get { return TreeList.Columns.OfType<TreeListDataColumn>().ToList(); } }
        public List<TreeListColumn> VisibleColumns {
            get { return TreeList.Columns.Cast<TreeListColumn>().Where(c => c.Visible).OrderBy(c => c.VisibleIndex < 0 ? int.MaxValue : c.VisibleIndex).ThenBy(c => TreeList.Columns.IndexOf(c)).ToList(); }
        }
        public List<TreeListDataColumn> EditColumns { get { return AllDataColumns.Where(c => !c.ReadOnly && c.Visible).ToList(); } }
        public bool AllowMultiColumnAutoFilter { get { return TreeList.Settings.ShowFilterRow; } }
        public bool IsPreviewSearchEnabled { get { return TreeList.SettingsSearchPanel.SearchInPreview; } }
        public bool InplaceAllowEditorSizeRecalc { get { return false; } }

        public string GetEditorId(TreeListDataColumn column) { return TreeList.ClientID + "_DXEditor" + TreeList.Columns.IndexOf(column); }
        string ClientFunction(string name) { return "function(s, e) { ASPx." + name + "('" + TreeList.ClientID + "', s, e); }"; }
        public string GetFilterOnChangedFunction() { return ClientFunction("TLFilterChanged"); }
        public string GetFilterOnKeyPressFunction() { return ClientFunction("TLFilterKeyPress"); }
        public string GetFilterOnSpecKeyPressFunction() { return ClientFunction("TLFilterSpecKeyPress"); }
        public string GetFilterOnUserInputFunction() { return ClientFunction("TLFilterUserInput"); }

        public EditPropertiesBase CreatePropertiesByDataType(Type type) {
            type = Nullable.GetUnderlyingType(type ?? typeof(object)) ?? type;
            if(type == typeof(DateTime)) return new DateEditProperties();
            if(type == typeof(bool)) return new CheckBoxProperties();
            return new TextBoxProperties();
        }
        public T MergeStyle<T>(AppearanceStyleBase style1, AppearanceStyleBase style2) where T : AppearanceStyleBase, new() {
            T result = new T();
            result.CopyFrom(style1);
            result.CopyFrom(style2);
            return result;
        }
        public AppearanceStyleBase GetFocusedCellStyle() { return TreeList.Styles.FocusedCell; }
        public AppearanceStyleBase GetBatchEditCellStyle() { return TreeList.Styles.BatchEditCell; }
        public AppearanceStyleBase GetBatchEditModifiedCellStyle() { return TreeList.Styles.BatchEditModifiedCell; }
        public AppearanceStyleBase GetBatchEditMergedModifiedCellStyle() { return MergeStyle<AppearanceStyle>(TreeList.Styles.BatchEditCell, TreeList.Styles.BatchEditModifiedCell); }
        public AppearanceStyleBase GetBatchEditDeletedItemStyle() { return TreeList.Styles.BatchEditDeletedNode; }
        public AppearanceStyleBase GetBatchEditNewItemStyle() { return TreeList.Styles.BatchEditNewNode; }
        public AppearanceStyleBase GetTreeLineCellStyle(TreeListRowIndentType type, bool selected) {
            switch(type) {
                case TreeListRowIndentType.Root: return TreeList.Styles.TreeLineRoot;
                case TreeListRowIndentType.First: return TreeList.Styles.TreeLineFirst;
                case TreeListRowIndentType.Middle: return TreeList.Styles.TreeLineMiddle;
                case TreeListRowIndentType.Last: case TreeListRowIndentType.Single: return TreeList.Styles.TreeLineLast;
                default: return TreeList.Styles.Indent;
            }
        }
        public void AppendGridCssClassName(WebControl control) { RenderUtils.AppendDefaultDXClassName(control, "dxtlControl"); }

        /// <summary>The table of the tree list: a header row, then a row for each visible node that passes the filter.</summary>
        public Table CreateTable() {
            // The table holds only the header row and one row per expanded, filter-passing node.
            // It draws no filter row, footer, pager, search panel or edit form, even when
            // Settings.ShowFilterRow or ShowFooter is on. The library's tree list renders those
            // parts when their settings turn them on.
            Table table = new Table { ID = "D" };
            AppendGridCssClassName(table);
            table.Attributes["cellspacing"] = "0";
            int depth = MaxDepth(TreeList.RootNode, 0);
            if(TreeList.Settings.ShowColumnHeaders) {
                TableRow header = new TableRow();
                TreeList.Styles.Header.AssignToControl(header);
                if(depth > 0) header.Cells.Add(new TableHeaderCell { ColumnSpan = depth });
                foreach(TreeListColumn column in VisibleColumns) {
                    TableHeaderCell cell = new TableHeaderCell { Text = System.Web.HttpUtility.HtmlEncode(column.ToString()) };
                    column.HeaderStyle.AssignToControl(cell);
                    if(!column.Width.IsEmpty) cell.Width = column.Width;
                    header.Cells.Add(cell);
                }
                table.Rows.Add(header);
            }
            int index = 0;
            foreach(TreeListNode node in new TreeListNodeIterator(TreeList.RootNode, true).All) {
                if(!TreeList.IsNodeVisibleByFilter(node)) continue;
                TreeListDataRow row = new TreeListDataRow(this, index++) { Node = node, Depth = depth };
                row.Build();
                table.Rows.Add(row);
            }
            return table;
        }
        int MaxDepth(TreeListNode node, int level) {
            int max = level;
            foreach(TreeListNode child in node.ChildNodes) max = Math.Max(max, MaxDepth(child, level + 1));
            return max;
        }
    }

    /// <summary>A row of the tree list's table.</summary>
    public abstract class TreeListRowBase : TableRow {
        protected TreeListRowBase(TreeListRenderHelper renderHelper) { RenderHelper = renderHelper; }
        protected internal TreeListRenderHelper RenderHelper { get; private set; }
        protected ASPxTreeList TreeList { get { return RenderHelper.TreeList; } }
        protected virtual void CreateControlHierarchy() { }
        protected virtual void PrepareControlHierarchy() { }
        /// <summary>Makes the cells and applies the styles.</summary>
        public void Build() {
            Cells.Clear();
            CreateControlHierarchy();
            PrepareControlHierarchy();
        }
    }

    /// <summary>The row of one node: indent cells for its level, an expand button when it has children, then a cell per visible column.</summary>
    public class TreeListDataRow : TreeListRowBase {
        public TreeListDataRow(TreeListRenderHelper renderHelper, int visibleIndex) : base(renderHelper) { VisibleIndex = visibleIndex; }
        public int VisibleIndex { get; private set; }
        public TreeListNode Node { get; set; }
        public int Depth { get; set; }
        protected override void CreateControlHierarchy() {
            int level = Node != null ? Node.Level : 0;
            for(int i = 0; i < level; i++) {
                TableCell indent = new TableCell();
                RenderHelper.GetTreeLineCellStyle(TreeListRowIndentType.Middle, false).AssignToControl(indent);
                Cells.Add(indent);
            }
            if(Depth > 0) {
                TableCell button = new TableCell { ColumnSpan = Math.Max(1, Depth - level) };
                RenderHelper.GetTreeLineCellStyle(level == 0 ? TreeListRowIndentType.Root : TreeListRowIndentType.Last, false).AssignToControl(button);
                // The expand cell holds only a plain "+" or minus sign, with no client click that
                // toggles the node. The library renders an expand/collapse button there that
                // expands or collapses the node when clicked.
                if(Node != null && Node.HasChildren) button.Text = Node.Expanded ? "&minus;" : "+";
                Cells.Add(button);
            }
            foreach(TreeListColumn column in RenderHelper.VisibleColumns) {
                TableCell cell = new TableCell();
                TreeListDataColumn dataColumn = column as TreeListDataColumn;
                if(dataColumn != null && Node != null) {
                    string text = dataColumn.PropertiesEdit.GetDisplayText(Node.GetValue(dataColumn.FieldName));
                    cell.Text = dataColumn.PropertiesEdit.EncodeHtml ? System.Web.HttpUtility.HtmlEncode(text) : text;
                }
                column.CellStyle.AssignToControl(cell);
                Cells.Add(cell);
            }
        }
        protected override void PrepareControlHierarchy() {
            ID = "R-" + (Node != null ? Node.Key : VisibleIndex.ToString(CultureInfo.InvariantCulture));
            (VisibleIndex % 2 == 1 && TreeList.Styles.AlternatingNode.Enabled == DefaultBoolean.True ? (AppearanceStyleBase)TreeList.Styles.AlternatingNode : TreeList.Styles.Node).AssignToControl(this);
        }
    }

    /// <summary>The row that shows an editing error under a node.</summary>
    public class TreeListErrorRow : TreeListRowBase {
        public TreeListErrorRow(TreeListRenderHelper renderHelper, GridViewRowType rowType) : base(renderHelper) { RowType = rowType; }
        public GridViewRowType RowType { get; private set; }
        public string ErrorText { get; set; }
        protected override void CreateControlHierarchy() {
            Cells.Add(new TableCell { ColumnSpan = Math.Max(1, RenderHelper.VisibleColumns.Count), Text = System.Web.HttpUtility.HtmlEncode(ErrorText ?? string.Empty), CssClass = "dxtlErrorCell" });
        }
    }

    /// <summary>The data side of a data column: filter expression and header-filter state, and what the filter control needs.</summary>
    public class TreeListColumnAdapter : IDataColumnAdapter, IFilterColumn, IFilterablePropertyInfo {
        public TreeListColumnAdapter(TreeListDataColumn column) { Column = column; }
        public TreeListDataColumn Column { get; private set; }
        GridDataColumnHeaderFilterSettings settingsHeaderFilter;
        /// <summary>The column's header filter settings (a list filter by default).</summary>
        public GridDataColumnHeaderFilterSettings SettingsHeaderFilter { get { return settingsHeaderFilter ?? (settingsHeaderFilter = new GridDataColumnHeaderFilterSettings(this)); } }
        public bool ShowHeaderFilterListBoxSearchUI { get { return HasHeaderFilter; } }
        public string FilterExpression {
            get {
                ASPxTreeList treeList = Column.TreeList;
                CriteriaOperator criteria = treeList != null ? treeList.GetColumnFilter(Column.FieldName) : null;
                return ReferenceEquals(criteria, null) ? string.Empty : criteria.ToString();
            }
        }
        public bool HasHeaderFilter {
            get {
                if(Column.AllowHeaderFilter != DefaultBoolean.Default) return Column.AllowHeaderFilter == DefaultBoolean.True;
                return Column.TreeList != null && Column.TreeList.Settings.ShowHeaderFilterButton;
            }
        }
        public FilterColumnClauseClass ClauseClass {
            get {
                Type type = Column.GetColumnType();
                if(type == typeof(string)) return FilterColumnClauseClass.String;
                if(type == typeof(DateTime)) return FilterColumnClauseClass.DateTime;
                if(type == typeof(byte[])) return FilterColumnClauseClass.Blob;
                return Column.PropertiesEdit is ComboBoxProperties ? FilterColumnClauseClass.Lookup : FilterColumnClauseClass.Generic;
            }
        }
        public int Index { get { return Column.Index; } }
        public EditPropertiesBase PropertiesEdit { get { return Column.PropertiesEdit; } }
        public string DisplayName { get { return Column.ToString(); } }
        public string PropertyName { get { return Column.FieldName; } }
        public Type PropertyType { get { return Column.GetColumnType(); } }
    }
}

namespace DevExpress.Web.ASPxTreeList.Internal {
    /// <summary>The search panel's entry for the nodes' preview text.</summary>
    public class SearchPanelPreviewColumnInfoWrapper : SearchPanelColumnInfoWrapperBase {
        public SearchPanelPreviewColumnInfoWrapper(ASPxTreeList treeList) { TreeList = treeList; }
        public ASPxTreeList TreeList { get; private set; }
        public override string FieldName { get { return TreeListFilterHelper.PreviewUnboundColumnName; } }
        public override Type ColumnType { get { return typeof(string); } }
    }
}

// Stand-in for the web controls' tree view (nodes in a tree under a hidden root, node collections, the real-mode and virtual-mode data
// mediators, binding of nodes to hierarchical data, node events and templates) that fragment 053's Bootstrap tree view derives from
// (written from those callers).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>Where the tree view shows its loading panel while a node's children come by callback.</summary>
    public enum TreeViewLoadingPanelMode { ShowAsPopup, ShowNearNode }

    /// <summary>The tree view's loading panel: the common settings and where it is shown.</summary>
    public class TreeViewSettingsLoadingPanel : SettingsLoadingPanel {
        public TreeViewSettingsLoadingPanel(IPropertiesOwner owner) : base(owner) { }
        public TreeViewLoadingPanelMode Mode { get { return GetObjectProperty("Mode", TreeViewLoadingPanelMode.ShowAsPopup); } set { SetObjectProperty("Mode", TreeViewLoadingPanelMode.ShowAsPopup, value); } }
    }

    /// <summary>The container a node's template is instantiated in (its data item is the node).</summary>
    public class TreeViewNodeTemplateContainer : TemplateContainerBase {
        public TreeViewNodeTemplateContainer(TreeViewNode node) : base(node.Index, node) { Node = node; }
        public TreeViewNode Node { get; private set; }
    }

    /// <summary>A node of a tree view: its text, link, image, look, check and expand state, and its child nodes.</summary>
    public partial class TreeViewNode {
        ASPxTreeView treeView;
        TreeViewNodeCollection nodes;
        ItemImageProperties image;
        TreeViewNodeStyle nodeStyle;
        TreeViewNodeTextStyle textStyle;
        AppearanceStyle imageStyle;
        TreeViewNodeCheckBoxStyle checkBoxStyle;

        public TreeViewNode() { }
        public TreeViewNode(string text) : this(text, string.Empty) { }
        public TreeViewNode(string text, string name) : this(text, name, string.Empty) { }
        public TreeViewNode(string text, string name, string imageUrl) : this(text, name, imageUrl, string.Empty) { }
        public TreeViewNode(string text, string name, string imageUrl, string navigateUrl) : this(text, name, imageUrl, navigateUrl, string.Empty) { }
        public TreeViewNode(string text, string name, string imageUrl, string navigateUrl, string target) {
            Text = text; Name = name; NavigateUrl = navigateUrl; Target = target;
            if(!string.IsNullOrEmpty(imageUrl)) Image.Url = imageUrl;
        }
        /// <summary>The hidden root node of a tree view (its child nodes are the tree's top-level nodes).</summary>
        protected internal TreeViewNode(ASPxTreeView treeView) { this.treeView = treeView; }

        public string Text { get { return GetStringProperty("Text", string.Empty); } set { SetStringProperty("Text", string.Empty, value); } }
        public virtual string Name { get { return GetStringProperty("Name", string.Empty); } set { SetStringProperty("Name", string.Empty, value); } }
        public string NavigateUrl { get { return GetStringProperty("NavigateUrl", string.Empty); } set { SetStringProperty("NavigateUrl", string.Empty, value); } }
        public string Target { get { return GetStringProperty("Target", string.Empty); } set { SetStringProperty("Target", string.Empty, value); } }
        public string ToolTip { get { return GetStringProperty("ToolTip", string.Empty); } set { SetStringProperty("ToolTip", string.Empty, value); } }
        public bool Enabled { get { return GetBoolProperty("Enabled", true); } set { SetBoolProperty("Enabled", true, value); } }
        public bool Visible { get { return GetBoolProperty("Visible", true); } set { SetBoolProperty("Visible", true, value); } }
        public virtual bool Expanded { get { return GetBoolProperty("Expanded", false); } set { SetBoolProperty("Expanded", false, value); } }
        /// <summary>Whether the node shows a check box (when the tree view allows checking).</summary>
        public bool AllowCheck { get { return GetBoolProperty("AllowCheck", true); } set { SetBoolProperty("AllowCheck", true, value); } }
        /// <summary>Whether the node has no children to load (a virtual-mode node shows no expand button then).</summary>
        public bool IsLeaf { get { return GetBoolProperty("IsLeaf", false); } set { SetBoolProperty("IsLeaf", false, value); } }
        public ItemImageProperties Image { get { return image ?? (image = new ItemImageProperties()); } }
        public TreeViewNodeStyle NodeStyle { get { return nodeStyle ?? (nodeStyle = new TreeViewNodeStyle()); } }
        public TreeViewNodeTextStyle TextStyle { get { return textStyle ?? (textStyle = new TreeViewNodeTextStyle()); } }
        public AppearanceStyle ImageStyle { get { return imageStyle ?? (imageStyle = new AppearanceStyle()); } }
        public TreeViewNodeCheckBoxStyle CheckBoxStyle { get { return checkBoxStyle ?? (checkBoxStyle = new TreeViewNodeCheckBoxStyle()); } }
        public ITemplate Template { get; set; }
        public ITemplate TextTemplate { get; set; }
        /// <summary>The data item the node was made from (while the tree view binds its data).</summary>
        public object DataItem { get; set; }

        /// <summary>The child nodes (made on first use by CreateNodesCollection).</summary>
        protected internal virtual TreeViewNodeCollection NodesInternal {
            get {
                if(nodes == null) {
                    nodes = CreateNodesCollection();
                    nodes.ParentNode = this;
                }
                return nodes;
            }
            set {
                nodes = value;
                if(nodes != null) nodes.ParentNode = this;
            }
        }
        public TreeViewNodeCollection Nodes { get { return NodesInternal; } }
        /// <summary>The child nodes made so far, without making (or loading) any.</summary>
        internal TreeViewNodeCollection CreatedNodes { get { return nodes; } }
        /// <summary>The node whose child nodes hold this one (the hidden root for a top-level node; null for the root).</summary>
        public TreeViewNode Parent { get { TreeViewNodeCollection owner = Collection as TreeViewNodeCollection; return owner == null ? null : owner.ParentNode; } }
        /// <summary>The tree view the node is in (through its parents up to the root).</summary>
        public ASPxTreeView TreeView { get { return treeView ?? (Parent == null ? null : Parent.TreeView); } }
        internal void SetTreeView(ASPxTreeView owner) { treeView = owner; }
        internal bool IsRootNode { get { return treeView != null && Collection == null; } }
        /// <summary>The level of the node: -1 for the hidden root, 0 for a top-level node.</summary>
        protected internal virtual int Depth { get { return IsRootNode ? -1 : Parent == null ? 0 : Parent.Depth + 1; } }
        /// <summary>The node's indexes from the top level down, joined by '_' (e.g. "0_2").</summary>
        protected internal virtual string GetIndexPath() {
            string index = Index.ToString(CultureInfo.InvariantCulture);
            return Parent == null || Parent.Depth == -1 ? index : Parent.GetIndexPath() + "_" + index;
        }
        /// <summary>The id the node goes by in the tree view's state and markup.</summary>
        protected internal string GetID() { return GetIndexPath(); }
        protected internal virtual void SetCheckState(CheckState value) { CheckState = value; }

        public string GetRenderingText() { return Text; }
        public string GetRenderingNavigateUrl() { return TreeView == null ? NavigateUrl : ResourceManager.ResolveClientUrl(TreeView, NavigateUrl); }
        public string GetRenderingTarget() { return !string.IsNullOrEmpty(Target) || TreeView == null ? Target : TreeView.Target; }

        public override void Assign(CollectionItem source) {
            base.Assign(source);
            TreeViewNode node = source as TreeViewNode;
            if(node == null) return;
            Name = node.Name;
            Expanded = node.Expanded;
            if(node.image != null) Image.Assign(node.image);
            if(node.nodeStyle != null) NodeStyle.CopyFrom(node.nodeStyle);
            if(node.textStyle != null) TextStyle.CopyFrom(node.textStyle);
            if(node.imageStyle != null) ImageStyle.CopyFrom(node.imageStyle);
            if(node.checkBoxStyle != null) CheckBoxStyle.CopyFrom(node.checkBoxStyle);
            Template = node.Template;
            TextTemplate = node.TextTemplate;
            if(node.nodes != null) Nodes.Assign(node.nodes);
        }
        protected override IStateManager[] GetStateManagedObjects() {
            List<IStateManager> objects = new List<IStateManager> { Image };
            if(nodes != null) objects.Add(nodes);
            return objects.ToArray();
        }
        protected override string GetDisplayText() { return string.IsNullOrEmpty(Text) ? Name : Text; }
    }

    /// <summary>The child nodes of a node (or the top-level nodes, under a tree view's root).</summary>
    public partial class TreeViewNodeCollection : IEnumerable<TreeViewNode> {
        public TreeViewNodeCollection() { }
        public TreeViewNodeCollection(TreeViewNode parentNode) { ParentNode = parentNode; }
        /// <summary>The node whose children these are.</summary>
        public TreeViewNode ParentNode { get; internal set; }
        /// <summary>The tree view the nodes are in (null while the parent node is in none).</summary>
        public ASPxTreeView TreeView { get { return ParentNode == null ? null : ParentNode.TreeView; } }
        protected override Type GetKnownType() { return typeof(TreeViewNode); }
        public TreeViewNode this[int index] {
            get { return (TreeViewNode)GetItem(index); }
            set { RemoveAt(index); Insert(index, value); }
        }
        public TreeViewNode Add() { return Add(string.Empty, string.Empty, string.Empty, string.Empty, string.Empty); }
        public TreeViewNode Add(string text) { return Add(text, string.Empty, string.Empty, string.Empty, string.Empty); }
        public TreeViewNode Add(string text, string name) { return Add(text, name, string.Empty, string.Empty, string.Empty); }
        public TreeViewNode Add(string text, string name, string imageUrl) { return Add(text, name, imageUrl, string.Empty, string.Empty); }
        public TreeViewNode Add(string text, string name, string imageUrl, string navigateUrl) { return Add(text, name, imageUrl, navigateUrl, string.Empty); }
        /// <summary>Adds a node made by CreateNewNode; the values that node left unset are taken from the arguments.</summary>
        public TreeViewNode Add(string text, string name, string imageUrl, string navigateUrl, string target) {
            TreeViewNode node = CreateNewNode(text, name, imageUrl, navigateUrl, target);
            if(string.IsNullOrEmpty(node.Text)) node.Text = text;
            if(string.IsNullOrEmpty(node.Name)) node.Name = name;
            if(string.IsNullOrEmpty(node.NavigateUrl)) node.NavigateUrl = navigateUrl;
            if(string.IsNullOrEmpty(node.Target)) node.Target = target;
            if(!string.IsNullOrEmpty(imageUrl) && node.Image.IsEmpty && node.Image.SpriteProperties.IsEmpty) node.Image.Url = imageUrl;
            Add(node);
            return node;
        }
        IEnumerable<T> Items<T>() where T : TreeViewNode { foreach(CollectionItem item in InnerList) if(item is T) yield return (T)item; }
        IEnumerator<TreeViewNode> IEnumerable<TreeViewNode>.GetEnumerator() { return Items<TreeViewNode>().GetEnumerator(); }
        public void AddRange<T>(IEnumerable<T> items) where T : TreeViewNode { if(items != null) foreach(T item in items.ToList()) Add(item); }
        public int IndexOf<T>(Predicate<T> match) where T : TreeViewNode { for(int i = 0; i < Count; i++) { T item = GetItem(i) as T; if(item != null && match(item)) return i; } return -1; }
        public T Find<T>(Predicate<T> match) where T : TreeViewNode { return Items<T>().FirstOrDefault(item => match(item)); }
        public IEnumerable<T> FindAll<T>(Predicate<T> match) where T : TreeViewNode { return Items<T>().Where(item => match(item)).ToList(); }
        public void RemoveAll<T>(Predicate<T> match) where T : TreeViewNode { foreach(T item in FindAll(match)) Remove(item); }
        public void ForEach<T>(Action<T> action) where T : TreeViewNode { foreach(T item in Items<T>().ToList()) action(item); }
        public List<TOutput> ConvertAll<TOutput, T>(Converter<T, TOutput> converter) where T : TreeViewNode { return Items<T>().Select(item => converter(item)).ToList(); }
        /// <summary>The first node that matches, at any depth (depth-first, through the child nodes made so far).</summary>
        public T FindRecursive<T>(Predicate<T> match) where T : TreeViewNode {
            foreach(TreeViewNode node in Items<TreeViewNode>()) {
                T typed = node as T;
                if(typed != null && match(typed)) return typed;
                T found = node.CreatedNodes == null ? null : node.CreatedNodes.FindRecursive(match);
                if(found != null) return found;
            }
            return null;
        }
        public IEnumerable<T> FindAllRecursive<T>(Predicate<T> match) where T : TreeViewNode {
            List<T> result = new List<T>();
            foreach(TreeViewNode node in Items<TreeViewNode>()) {
                T typed = node as T;
                if(typed != null && match(typed)) result.Add(typed);
                if(node.CreatedNodes != null) result.AddRange(node.CreatedNodes.FindAllRecursive(match));
            }
            return result;
        }
        public void RemoveAllRecursive<T>(Predicate<T> match) where T : TreeViewNode {
            RemoveAll(match);
            foreach(TreeViewNode node in Items<TreeViewNode>()) if(node.CreatedNodes != null) node.CreatedNodes.RemoveAllRecursive(match);
        }
        public TreeViewNode FindByName(string name) { return Find<TreeViewNode>(node => node.Name == name); }
        public TreeViewNode FindByText(string text) { return Find<TreeViewNode>(node => node.Text == text); }
        public int GetVisibleItemCount() { return Items<TreeViewNode>().Count(node => node.Visible); }
        public TreeViewNode GetVisibleItem(int index) { return Items<TreeViewNode>().Where(node => node.Visible).ElementAtOrDefault(index); }
    }

    public partial class TreeViewNodeEventArgs {
        public TreeViewNodeEventArgs(TreeViewNode node) { Node = node; }
        public TreeViewNode Node { get; private set; }
    }
    public partial class TreeViewNodeCancelEventArgs {
        public TreeViewNodeCancelEventArgs(TreeViewNode node) : base(node) { }
        public bool Cancel { get; set; }
    }
    /// <summary>A command raised by a control in a node's template: the node, the control and the command.</summary>
    public partial class TreeViewNodeCommandEventArgs {
        public TreeViewNodeCommandEventArgs(TreeViewNode node, object commandSource, CommandEventArgs originalArgs) : base(node) {
            CommandSource = commandSource;
            CommandName = originalArgs == null ? string.Empty : originalArgs.CommandName;
            CommandArgument = originalArgs == null ? null : originalArgs.CommandArgument;
        }
        public object CommandSource { get; private set; }
        public string CommandName { get; private set; }
        public object CommandArgument { get; private set; }
    }
    /// <summary>Asks for the children of a virtual-mode node (by its name; null for the root).</summary>
    public partial class TreeViewVirtualModeCreateChildrenEventArgs {
        public TreeViewVirtualModeCreateChildrenEventArgs(string nodeName) { NodeName = nodeName; }
        public string NodeName { get; private set; }
        /// <summary>The child nodes the handler made.</summary>
        public IList<TreeViewNode> Children { get; set; }
    }

    /// <summary>Keeps a tree view's nodes under a hidden root node; the plain mediator holds the nodes that were added or bound to data.</summary>
    public partial class TreeViewDataMediator {
        TreeViewNode rootNode;
        public TreeViewDataMediator() { }
        public TreeViewDataMediator(ASPxTreeView treeView) { TreeView = treeView; }
        public ASPxTreeView TreeView { get; protected internal set; }
        /// <summary>The hidden root (made on first use); its child nodes are the tree's top-level nodes.</summary>
        public TreeViewNode RootNode {
            get {
                if(rootNode == null) {
                    rootNode = CreateRootNodeCore();
                    if(rootNode.TreeView == null) rootNode.SetTreeView(TreeView);
                }
                return rootNode;
            }
        }
        protected virtual TreeViewNode CreateRootNodeCore() { return new TreeViewNode(TreeView); }

        /// <summary>Makes the top-level nodes again, one per data item; a hierarchical item's children become the node's child nodes.</summary>
        public virtual void PerformDataBinding(IEnumerable data) {
            if(data == null) return;
            RootNode.Nodes.Clear();
            BindNodes(RootNode.Nodes, data);
        }
        void BindNodes(TreeViewNodeCollection nodes, IEnumerable data) {
            foreach(object dataItem in data) {
                TreeViewNode node = nodes.Add();
                DataBindNode(node, dataItem);
                IEnumerable children = DataUtils.GetChildDataItems(dataItem);
                if(children != null) BindNodes(node.Nodes, children);
                if(TreeView != null) TreeView.OnNodeDataBound(new TreeViewNodeEventArgs(node));
            }
        }
        /// <summary>Sets a node from its data item: a site map node gives its title, key, url and description; another item its
        /// Text, Name, NavigateUrl, ImageUrl (or the tree view's ImageUrlField) and ToolTip fields.</summary>
        protected virtual void DataBindNode(TreeViewNode node, object dataItem) {
            node.DataItem = dataItem;
            SiteMapNode siteMapNode = dataItem as SiteMapNode;
            if(siteMapNode != null) {
                node.Text = siteMapNode.Title; node.Name = siteMapNode.Key; node.NavigateUrl = siteMapNode.Url; node.ToolTip = siteMapNode.Description;
                return;
            }
            bool designMode = TreeView != null && TreeView.DesignMode;
            string imageUrlField = TreeView != null && !string.IsNullOrEmpty(TreeView.ImageUrlField) ? TreeView.ImageUrlField : "ImageUrl";
            node.Text = Convert.ToString(dataItem, CultureInfo.CurrentCulture);
            DataUtils.GetFieldValue<string>(dataItem, "Text", false, designMode, value => node.Text = value);
            DataUtils.GetFieldValue<string>(dataItem, "Name", false, designMode, value => node.Name = value);
            DataUtils.GetFieldValue<string>(dataItem, "NavigateUrl", false, designMode, value => node.NavigateUrl = value);
            DataUtils.GetFieldValue<string>(dataItem, imageUrlField, false, designMode, value => node.Image.Url = value);
            DataUtils.GetFieldValue<string>(dataItem, "ToolTip", false, designMode, value => node.ToolTip = value);
        }
    }

    /// <summary>The mediator of a tree view whose nodes are added in code or bound to data.</summary>
    public partial class RealModeTreeViewDataMediator : TreeViewDataMediator {
        public RealModeTreeViewDataMediator(ASPxTreeView treeView) : base(treeView) { }
        protected override TreeViewNode CreateRootNodeCore() { return CreateRootNode(); }
        /// <summary>The common values, then the derived mediator's own (from the site map node or the data object).</summary>
        protected override void DataBindNode(TreeViewNode node, object dataItem) {
            base.DataBindNode(node, dataItem);
            SiteMapNode siteMapNode = dataItem as SiteMapNode;
            if(siteMapNode != null) DataBindPropertiesToSiteMapNode(node, siteMapNode);
            else DataBindPropertiesToDataObjectProperties(node, dataItem);
        }
    }

    /// <summary>The mediator of a tree view in virtual mode: a node's children are asked for (VirtualModeCreateChildren) when it is
    /// first expanded, and the nodes' name, expanded and check state are kept here by node id.</summary>
    public partial class VirtualModeTreeViewDataMediator : TreeViewDataMediator {
        readonly Dictionary<string, string> names = new Dictionary<string, string>();
        readonly Dictionary<string, bool> expanded = new Dictionary<string, bool>();
        readonly Dictionary<string, CheckState> checkStates = new Dictionary<string, CheckState>();
        public VirtualModeTreeViewDataMediator(ASPxTreeView treeView) : base(treeView) { }
        protected override TreeViewNode CreateRootNodeCore() { return CreateRootNode(); }
        public override void PerformDataBinding(IEnumerable data) { }

        /// <summary>The children the tree view's handler makes for the named node, each joined to this mediator.</summary>
        public IList<TreeViewNode> PopulateVirtualNodes(string nodeName) {
            List<TreeViewNode> result = new List<TreeViewNode>();
            if(TreeView == null) return result;
            TreeViewVirtualModeCreateChildrenEventArgs args = new TreeViewVirtualModeCreateChildrenEventArgs(nodeName);
            TreeView.OnVirtualModeCreateChildren(ref args);
            IList<TreeViewNode> children = args.GetChildren() ?? args.Children;
            if(children == null) return result;
            foreach(TreeViewNode child in children) {
                ITreeViewVirtualNode virtualNode = child as ITreeViewVirtualNode;
                if(virtualNode != null) virtualNode.DataMediator = this;
                result.Add(child);
            }
            return result;
        }
        /// <summary>Takes into the mediator the state the nodes were given before they joined it (their name, expanded and check state);
        /// state the mediator already holds for a node id (e.g. from the client) stays.</summary>
        public void SyncNodesInnerStateWithMediator(TreeViewNodeCollection nodes) {
            foreach(TreeViewNode node in nodes) {
                ITreeViewVirtualNode virtualNode = node as ITreeViewVirtualNode;
                if(virtualNode == null || virtualNode.SyncedWithMediator) continue;
                string id = node.GetID();
                if(!names.ContainsKey(id)) names[id] = node.Name;
                if(!expanded.ContainsKey(id)) expanded[id] = node.Expanded;
                if(!checkStates.ContainsKey(id)) checkStates[id] = node.CheckState;
            }
        }
        /// <summary>From now on the nodes (children of the node with the parent id) read and write their state here.</summary>
        public void SyncNodesWithMediator(string parentID, TreeViewNodeCollection nodes) {
            foreach(TreeViewNode node in nodes) {
                ITreeViewVirtualNode virtualNode = node as ITreeViewVirtualNode;
                if(virtualNode == null) continue;
                virtualNode.DataMediator = this;
                virtualNode.SyncedWithMediator = true;
            }
        }
        public string GetNodeName(string nodeID) { string name; return names.TryGetValue(nodeID, out name) ? name : string.Empty; }
        public void SetNodeName(string nodeID, string name) { names[nodeID] = name; }
        public bool GetNodeExpanded(string nodeID) { bool value; return expanded.TryGetValue(nodeID, out value) && value; }
        public void SetNodeExpanded(string nodeID, bool value) { expanded[nodeID] = value; }
        public CheckState GetNodeCheckState(string nodeID) { CheckState value; return checkStates.TryGetValue(nodeID, out value) ? value : CheckState.Unchecked; }
        public void SetNodeCheckState(string nodeID, CheckState value) { checkStates[nodeID] = value; }
        /// <summary>The node names known by node id.</summary>
        public IDictionary<string, string> GetNodeNames() { return names; }
    }

    /// <summary>A tree of nodes under a hidden root (added in code, bound to hierarchical data or asked for in virtual mode), with the
    /// selected node, expand and check state, node templates and the node events.</summary>
    public partial class ASPxTreeView {
        protected static readonly object EventNodeClick = new object(), EventNodeCommand = new object(), EventExpandedChanging = new object(),
            EventExpandedChanged = new object(), EventNodeDataBound = new object(), EventVirtualModeCreateChildren = new object(), EventCheckedChanged = new object();
        TreeViewDataMediator dataMediator;
        bool dataMediatorIsVirtual;
        TreeViewNode selectedNode;
        TreeViewStyles styles;
        TreeViewImages images;
        LinkStyle linkStyle;
        TreeViewSettingsLoadingPanel settingsLoadingPanel;

        /// <summary>Virtual mode is on while a VirtualModeCreateChildren handler is attached.</summary>
        public bool IsVirtualMode() { return Events[EventVirtualModeCreateChildren] != null; }
        /// <summary>The mediator that holds the nodes: made again when the mode changes.</summary>
        protected internal TreeViewDataMediator DataMediator {
            get {
                bool isVirtual = IsVirtualMode();
                if(dataMediator == null || dataMediatorIsVirtual != isVirtual) {
                    dataMediator = isVirtual ? CreateVirtualModeDataMediator() : CreateRealModeDataMediator();
                    if(dataMediator.TreeView == null) dataMediator.TreeView = this;
                    dataMediatorIsVirtual = isVirtual;
                }
                return dataMediator;
            }
        }
        /// <summary>The hidden node whose child nodes are the tree's top-level nodes.</summary>
        protected internal TreeViewNode RootNode { get { return DataMediator.RootNode; } }
        public TreeViewNodeCollection Nodes { get { return RootNode.Nodes; } }
        public TreeViewNode SelectedNode { get { return selectedNode; } set { selectedNode = value; } }
        /// <summary>The nodes a callback renders (the children of the node it loads); null outside such a callback.</summary>
        protected internal TreeViewNodeCollection CallbackNodes { get; set; }
        /// <summary>The control the top-level nodes are rendered in.</summary>
        protected internal Control RootNodesContainer { get; set; }
        public string Target { get { return GetStringProperty("Target", string.Empty); } set { SetStringProperty("Target", string.Empty, value); } }
        public string ImageUrlField { get { return GetStringProperty("ImageUrlField", string.Empty); } set { SetStringProperty("ImageUrlField", string.Empty, value); OnDataFieldChanged(); } }
        public bool AllowSelectNode { get { return GetBoolProperty("AllowSelectNode", false); } set { SetBoolProperty("AllowSelectNode", false, value); } }
        public bool AllowCheckNodes { get { return GetBoolProperty("AllowCheckNodes", false); } set { SetBoolProperty("AllowCheckNodes", false, value); } }
        public bool CheckNodesRecursive { get { return GetBoolProperty("CheckNodesRecursive", false); } set { SetBoolProperty("CheckNodesRecursive", false, value); } }
        public bool EnableHotTrack { get { return GetBoolProperty("EnableHotTrack", true); } set { SetBoolProperty("EnableHotTrack", true, value); } }
        public bool EnableCallBacks { get { return GetBoolProperty("EnableCallBacks", false); } set { SetBoolProperty("EnableCallBacks", false, value); } }
        public bool AutoPostBack { get { return GetBoolProperty("AutoPostBack", false); } set { SetBoolProperty("AutoPostBack", false, value); } }
        public bool ShowExpandButtons { get { return GetBoolProperty("ShowExpandButtons", true); } set { SetBoolProperty("ShowExpandButtons", true, value); } }
        public bool ShowTreeLines { get { return GetBoolProperty("ShowTreeLines", true); } set { SetBoolProperty("ShowTreeLines", true, value); } }
        public bool EnableNodeTextWrapping { get { return GetBoolProperty("EnableNodeTextWrapping", false); } set { SetBoolProperty("EnableNodeTextWrapping", false, value); } }
        public bool AccessibilityCompliant { get { return GetBoolProperty("AccessibilityCompliant", false); } set { SetBoolProperty("AccessibilityCompliant", false, value); } }
        public ItemLinkMode NodeLinkMode { get { return (ItemLinkMode)GetEnumProperty("NodeLinkMode", ItemLinkMode.ContentBounds); } set { SetEnumProperty("NodeLinkMode", ItemLinkMode.ContentBounds, value); } }
        public TreeViewNodeImagePosition NodeImagePosition { get { return (TreeViewNodeImagePosition)GetObjectProperty("NodeImagePosition", default(TreeViewNodeImagePosition)); } set { SetObjectProperty("NodeImagePosition", default(TreeViewNodeImagePosition), value); } }
        public DefaultBoolean RightToLeft { get { return RightToLeftInternal; } set { RightToLeftInternal = value; } }
        public TreeViewStyles Styles { get { return styles ?? (styles = new TreeViewStyles(this)); } }
        public TreeViewImages Images { get { return images ?? (images = new TreeViewImages()); } }
        public LinkStyle LinkStyle { get { return linkStyle ?? (linkStyle = new LinkStyle()); } }
        public TreeViewSettingsLoadingPanel SettingsLoadingPanel { get { return settingsLoadingPanel ?? (settingsLoadingPanel = new TreeViewSettingsLoadingPanel(this)); } }
        public ITemplate NodeTemplate { get; set; }
        public ITemplate NodeTextTemplate { get; set; }

        public event TreeViewNodeEventHandler CheckedChanged { add { Events.AddHandler(EventCheckedChanged, value); } remove { Events.RemoveHandler(EventCheckedChanged, value); } }

        /// <summary>Whether the control takes input: it and its parents are enabled.</summary>
        public new bool IsEnabled() { return base.IsEnabled(); }
        protected internal override bool IsCallBacksEnabled() { return EnableCallBacks; }
        /// <summary>Whether the tree view's client script runs (not while designing).</summary>
        protected bool IsScriptEnabled() { return !DesignMode; }
        protected virtual bool HasLoadingDiv() { return HasLoadingPanel() && SettingsLoadingPanel.Enabled; }
        /// <summary>Whether the client posted state to take (a postback or callback with client state).</summary>
        protected internal bool CanLoadClientState() { return ClientObjectState != null; }
        /// <summary>A data field name changed: the nodes are made again from the data on the next binding.</summary>
        protected void OnDataFieldChanged() { if(DataSource != null || !string.IsNullOrEmpty(DataSourceID)) ChildControlsCreated = false; }

        public ITemplate GetNodeTemplate(TreeViewNode node) { return node != null && node.Template != null ? node.Template : NodeTemplate; }
        public ITemplate GetNodeTextTemplate(TreeViewNode node) { return node != null && node.TextTemplate != null ? node.TextTemplate : NodeTextTemplate; }
        public string GetNodeTemplateContainerID(TreeViewNode node) { return "NTC" + node.GetID(); }
        public string GetNodeTextTemplateContainerID(TreeViewNode node) { return "NTTC" + node.GetID(); }

        /// <summary>A click on the node as the server gets it: it becomes selected when the tree allows it, and the click event tells of it.</summary>
        public void RaiseNodeClick(TreeViewNode node) {
            if(AllowSelectNode) SelectedNode = node;
            OnNodeClick(new TreeViewNodeEventArgs(node));
        }
        /// <summary>Expands or collapses the node unless the ExpandedChanging handler cancels; returns whether it changed.</summary>
        public bool RaiseExpandedChanging(TreeViewNode node, bool expanded) {
            if(node == null || node.Expanded == expanded) return false;
            TreeViewNodeCancelEventArgs args = new TreeViewNodeCancelEventArgs(node);
            OnExpandedChanging(args);
            if(args.Cancel) return false;
            node.Expanded = expanded;
            OnExpandedChanged(new TreeViewNodeEventArgs(node));
            return true;
        }
        /// <summary>Checks or unchecks the node (and its child nodes made so far, when checking is recursive); the CheckedChanged event tells of it.</summary>
        public void RaiseCheckedChanged(TreeViewNode node, bool isChecked) {
            if(node == null) return;
            SetNodeCheckState(node, isChecked ? CheckState.Checked : CheckState.Unchecked);
            TreeViewNodeEventHandler handler = Events[EventCheckedChanged] as TreeViewNodeEventHandler;
            if(handler != null) handler(this, new TreeViewNodeEventArgs(node));
        }
        void SetNodeCheckState(TreeViewNode node, CheckState state) {
            node.SetCheckState(state);
            if(CheckNodesRecursive && node.CreatedNodes != null)
                foreach(TreeViewNode child in node.CreatedNodes) SetNodeCheckState(child, state);
        }
        public void RaiseNodeCommand(TreeViewNode node, object commandSource, CommandEventArgs args) { OnNodeCommand(new TreeViewNodeCommandEventArgs(node, commandSource, args)); }

        /// <summary>The data helper selects the rows of the tree view's own DataSource (or DataSourceID, DataMember).</summary>
        protected override DevExpress.XtraScheduler.DataHelperBase CreateDataHelper(string name) { return new OwnerDataSourceHelper(this, name); }
        /// <summary>Makes the nodes from the data (in real mode: virtual mode asks for them instead).</summary>
        protected internal override void PerformDataBinding(string dataHelperName, IEnumerable data) {
            if(!IsVirtualMode()) DataMediator.PerformDataBinding(data);
        }
        protected override IStateManager[] GetStateManagedObjects() {
            List<IStateManager> objects = new List<IStateManager>(base.GetStateManagedObjects());
            if(!IsVirtualMode()) objects.Add(RootNode);
            return objects.ToArray();
        }
    }
}

namespace DevExpress.Web.Internal {
    /// <summary>A data helper that selects the rows of its control's own data source (DataSource or DataSourceID, and DataMember),
    /// as they are when the control binds.</summary>
    internal class OwnerDataSourceHelper : DataHelper {
        public OwnerDataSourceHelper(ASPxDataWebControl control, string name) : base(control, name) { }
        protected override void ConnectToData() {
            DataSource = Control.DataSource;
            DataSourceID = Control.DataSourceID;
            DataMember = Control.DataMember;
        }
    }
    public static partial class DataUtils {
        /// <summary>Reads the named field of the data item and hands its value, converted, to the setter. A missing field is skipped, unless
        /// it is required (then it is an error, except while designing).</summary>
        public static void GetFieldValue<T>(object dataItem, string fieldName, bool required, bool isDesignMode, Action<T> setValue) {
            if(dataItem == null || string.IsNullOrEmpty(fieldName)) return;
            System.ComponentModel.PropertyDescriptor property = TypeDescriptor.GetProperties(dataItem).Find(fieldName, true);
            if(property == null) {
                if(required && !isDesignMode) throw new HttpException(string.Format(CultureInfo.InvariantCulture, "The data item has no field named '{0}'.", fieldName));
                return;
            }
            object value = property.GetValue(dataItem);
            if(value == null || value is DBNull) return;
            setValue(value is T ? (T)value : (T)Convert.ChangeType(value, typeof(T), CultureInfo.InvariantCulture));
        }
        /// <summary>The child data items of a hierarchical data item (a site map node, an xml node...); null when it has none.</summary>
        public static IEnumerable GetChildDataItems(object dataItem) {
            IHierarchyData hierarchyData = dataItem as IHierarchyData;
            return hierarchyData != null && hierarchyData.HasChildren ? hierarchyData.GetChildren() : null;
        }
    }
}

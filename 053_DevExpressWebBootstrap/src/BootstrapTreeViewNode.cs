/*
 * Defines the Bootstrap tree view node, its virtual-mode variant and their collection.
 * BootstrapTreeViewNode hides the base class's check-box, image and style members from designers
 * and serialization. It adds a lazily created badge and a text CSS class, keeps its icon class in
 * the image sprite CSS class, and narrows Parent, TreeView and Nodes to Bootstrap types.
 * BootstrapTreeViewVirtualNode stores name, expansion and check state in its own fields until
 * SyncedWithMediator is set; after that, reads and writes go to the virtual-mode mediator, keyed
 * by the node's ID. Its children are pulled from the mediator the first time its node collection
 * is read under the right conditions. BootstrapTreeViewNodeCollection re-exposes the base
 * collection API using Bootstrap node types.
 */
using System;
using System.ComponentModel;
using System.Text;
using System.Web.UI;
using DevExpress.Web;
using DevExpress.Web.Internal;
using DevExpress.Web.Bootstrap.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapTreeViewNode : TreeViewNode, IBSBadgeOwner {
		/// <summary>
		/// Stays null until Badge is first read.
		/// </summary>
		private BootstrapBadgeProperties badge;

		public BootstrapTreeViewNode() {
		}
		public BootstrapTreeViewNode(string text)
			: base(text) {
		}
		public BootstrapTreeViewNode(string text, string name) : base(text, name) { }
		/// <summary>
		/// Passes an empty string as the base's third argument, then stores the icon as a CSS class
		/// through IconCssClass.
		/// </summary>
		public BootstrapTreeViewNode(string text, string name, string iconCssClass)
			: base(text, name, "") {
			IconCssClass = iconCssClass;
		}
		public BootstrapTreeViewNode(string text, string name, string iconCssClass, string navigateUrl)
			: base(text, name, "", navigateUrl) {
			IconCssClass = iconCssClass;
		}
		public BootstrapTreeViewNode(string text, string name, string iconCssClass, string navigateUrl, string target)
			: base(text, name, "", navigateUrl, target) {
			IconCssClass = iconCssClass;
		}
		protected internal BootstrapTreeViewNode(ASPxTreeView treeView) : base(treeView) { }
		/// <summary>
		/// These base members keep working but are hidden from the editor, the property grid and
		/// designer serialization.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool AllowCheck {
			get { return base.AllowCheck; }
			set { base.AllowCheck = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool Checked {
			get { return base.Checked; }
			set { base.Checked = value; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override CheckState CheckState {
			get { return base.CheckState; }
			internal set { base.CheckState = value; }
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new ItemImageProperties Image { get { return base.Image; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TreeViewNodeStyle NodeStyle { get { return base.NodeStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TreeViewNodeTextStyle TextStyle { get { return base.TextStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new AppearanceStyle ImageStyle { get { return base.ImageStyle; } }
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new TreeViewNodeCheckBoxStyle CheckBoxStyle { get { return base.CheckBoxStyle; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new BootstrapTreeViewNode Parent {
			get { return (BootstrapTreeViewNode)base.Parent; }
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual new BootstrapTreeView TreeView {
			get { return (BootstrapTreeView)base.TreeView; }
		}
		[AutoFormatEnable, NotifyParentProperty(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), Description("Gets settings of a badge displayed within the Tree View node.")]
		public BootstrapBadgeProperties Badge {
			get {
				if(badge == null) {
					badge = new BootstrapBadgeProperties(this);
				}
				return badge;
			}
		}
		[DefaultValue(""), AutoFormatDisable, LocalizableAttribute(false), Description("Gets or sets the name of a CSS class applied to the node element.")]
		public new string CssClass {
			// Stored on the hidden NodeStyle, so CssClass and NodeStyle.CssClass are the same
			// value.
			get { return NodeStyle.CssClass; }
			set { NodeStyle.CssClass = value; }
		}
		[DefaultValue(""), AutoFormatDisable, LocalizableAttribute(false), Description("Gets or sets the name of a CSS class applied to the node's text.")]
		public string TextCssClass {
			// Kept in the node's string property store under the key "TextCssClass", with an
			// empty-string default.
			get { return GetStringProperty("TextCssClass", string.Empty); }
			set { SetStringProperty("TextCssClass", string.Empty, value); }
		}
		[DefaultValue(""), AutoFormatDisable, LocalizableAttribute(false), Description("Gets or sets the CSS class of the node's image.")]
		public string IconCssClass {
			// The icon class is the sprite CSS class of the hidden Image, so setting either one
			// changes the other.
			get { return Image.SpriteProperties.CssClass; }
			set { Image.SpriteProperties.CssClass = value; }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), PersistenceMode(PersistenceMode.InnerProperty), NotifyParentProperty(true), MergableProperty(false), AutoFormatDisable, Description("Gets the collection of child nodes within the particular node and provides indexed access to them.")]
		public new BootstrapTreeViewNodeCollection Nodes {
			// This cast holds because CreateNodesCollection always returns a
			// BootstrapTreeViewNodeCollection.
			get { return (BootstrapTreeViewNodeCollection)NodesInternal; }
		}
		public override void Assign(CollectionItem source) {
			// Copies the base members first; the badge and text CSS class are copied only when the
			// source is also a BootstrapTreeViewNode.
			base.Assign(source);
			var bsSource = source as BootstrapTreeViewNode;
			if(bsSource != null) {
				Badge.Assign(bsSource.Badge);
				TextCssClass = bsSource.TextCssClass;
			}
		}
		protected override IStateManager[] GetStateManagedObjects() {
			// Adds the badge to the node's state-managed objects, so its view state is tracked,
			// saved and loaded together with the node.
			return ViewStateUtils.GetMergedStateManagedObjects(base.GetStateManagedObjects(), Badge);
		}
		protected override TreeViewNodeCollection CreateNodesCollection() {
			return new BootstrapTreeViewNodeCollection(this);
		}
		string IBSBadgeOwner.ProcessBadgeText(string text) {
			// Badge text is HTML-encoded through the owning tree view; a node without a tree view
			// returns the text unchanged.
			return TreeView == null ? text : TreeView.HtmlEncode(text);
		}
	}

	public class BootstrapTreeViewVirtualNode : BootstrapTreeViewNode, ITreeViewVirtualNode {
		private VirtualModeTreeViewDataMediator dataMediator;
		/// <summary>
		/// While false, the name, expanded and checkState fields hold the node's state; while true,
		/// the DataMediator holds it.
		/// </summary>
		private bool syncedWithMediator;
		private bool expanded;
		private string name;
		private CheckState checkState = CheckState.Unchecked;
		private string parentIndexPath;
		/// <summary>
		/// Built with no tree view, it records expansion and check state by node ID while the node
		/// is not yet synced.
		/// </summary>
		private VirtualModeTreeViewDataMediator innerDataMediator = new VirtualModeTreeViewDataMediator(null);

		/// <summary>
		/// The arguments are ordered name first, then text, which is the reverse of the base
		/// constructors.
		/// </summary>
		public BootstrapTreeViewVirtualNode(string name) : base(string.Empty, name) { }
		public BootstrapTreeViewVirtualNode(string name, string text)
			: base(text, name) {
		}
		public BootstrapTreeViewVirtualNode(string name, string text, string iconCssClass)
			: base(text, name, iconCssClass) {
		}
		public BootstrapTreeViewVirtualNode(string name, string text, string iconCssClass, string navigateUrl)
			: base(text, name, iconCssClass, navigateUrl) {
		}
		public BootstrapTreeViewVirtualNode(string name, string text, string iconCssClass, string navigateUrl, string target)
			: base(text, name, iconCssClass, navigateUrl, target) {
		}
		/// <summary>
		/// Used by the virtual-mode mediator's CreateRootNode, which sets DataMediator right after
		/// construction.
		/// </summary>
		protected internal BootstrapTreeViewVirtualNode(BootstrapTreeView treeView) : base(treeView) { }
		protected internal bool SyncedWithMediator {
			get { return syncedWithMediator; }
			set { syncedWithMediator = value; }
		}
		protected internal VirtualModeTreeViewDataMediator DataMediator {
			get {
				// Any member that needs the mediator fails here until one has been assigned.
				if(dataMediator == null)
					throw new InvalidOperationException("A TreeViewVirtualNode instance can't be created outside the VirtualModeCreateChildren event's handler.");
				return dataMediator;
			}
			set { dataMediator = value; }
		}
		protected internal VirtualModeTreeViewDataMediator InnerDataMediator { get { return innerDataMediator; } }
		[Description("")]
		public override BootstrapTreeView TreeView {
			get {
				// Checks the field rather than the property, so reading TreeView without a
				// mediator falls back to the base instead of throwing.
				if(dataMediator != null) return (BootstrapTreeView)DataMediator.TreeView;
				return base.TreeView;
			}
		}
		protected internal override TreeViewNodeCollection NodesInternal {
			get {
				// Each read of the node collection may first trigger lazy population of the
				// children from the mediator.
				if(NeedForceNodesPopulation())
					ForceNodesPopulation();
				return base.NodesInternal;
			}
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public new bool IsLeaf {
			get { return base.IsLeaf; }
			set { base.IsLeaf = value; }
		}
		protected internal override int Depth {
			get {
				// A top-level node of a lazily populated batch has no Parent yet but carries its
				// parent's index path, so it reports the number of segments in that path.
				if(Parent == null && !String.IsNullOrEmpty(ParentIndexPath))
					return ParentIndexPath.Split('_').Length;
				return base.Depth;
			}
		}
		protected internal void ForceNodesPopulation() {
			// Reads base.NodesInternal directly; going through the override would call back into
			// this method.
			TreeViewNodeCollection nodes = base.NodesInternal;
			// Returns early when children already exist or the node is a leaf, so repeated reads
			// never add the same children twice.
			if(nodes.Count != 0 || IsLeaf)
				return;
			// The mediator builds the children from this node's Name; they are then passed to the
			// mediator twice, first to sync inner state and then registered under this node's ID.
			nodes.AddRange((System.Collections.Generic.IEnumerable<TreeViewNode>)DataMediator.PopulateVirtualNodes(Name));
			DataMediator.SyncNodesInnerStateWithMediator(nodes);
			DataMediator.SyncNodesWithMediator(GetID(), nodes);
		}
		protected internal string ParentIndexPath {
			get { return parentIndexPath; }
			set { parentIndexPath = value; }
		}
		protected internal override string GetIndexPath() {
			// Builds the path from this node's index upward, prepending each parent's index until
			// it reaches a parent at Depth -1. It then prepends the ParentIndexPath of the topmost
			// node it reached. Example: index 2 under a parent at index 1 with no further parent,
			// whose ParentIndexPath is "0_3", gives "2", then "1_2", then "0_3_1_2".
			var sb = new StringBuilder();
			sb.Append(Index);
			var currentNode = this;
			while(currentNode.Parent != null && currentNode.Parent.Depth != -1) {
				sb.Insert(0, currentNode.Parent.Index.ToString() + '_');
				currentNode = currentNode.Parent as BootstrapTreeViewVirtualNode;
			}
			if(!String.IsNullOrEmpty(currentNode.ParentIndexPath)) {
				sb.Insert(0, currentNode.ParentIndexPath + '_');
			}
			return sb.ToString();
		}
		[Description("")]
		public override string Name {
			get {
				// Before sync the local field is used; after sync the name is looked up in the
				// mediator by GetID().
				if(!SyncedWithMediator) return name;
				return DataMediator.GetNodeName(GetID());
			}
			set {
				if(!SyncedWithMediator) {
					name = value;
					return;
				}
				DataMediator.SetNodeName(GetID(), value);
			}
		}
		[Description("")]
		public override bool Expanded {
			get {
				if(!SyncedWithMediator) return expanded;
				return DataMediator.GetNodeExpanded(GetID());
			}
			set {
				// Before sync the value is stored locally and also recorded by ID in the inner
				// mediator.
				if(!SyncedWithMediator) {
					expanded = value;
					InnerDataMediator.SetNodeExpanded(GetID(), value);
					return;
				}
				DataMediator.SetNodeExpanded(GetID(), value);
			}
		}
		[EditorBrowsable(EditorBrowsableState.Never), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool Checked {
			// Only Checked maps to true; any other check state reads as false, and setting false
			// always writes Unchecked.
			get { return this.CheckState == CheckState.Checked; }
			set { this.CheckState = value ? CheckState.Checked : CheckState.Unchecked; }
		}
		[
		Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)
		]
		public override CheckState CheckState {
			get {
				if(!SyncedWithMediator) return checkState;
				return DataMediator.GetNodeCheckState(GetID());
			}
			internal set {
				// When synced, writing a value equal to the current state is skipped; before sync,
				// every write goes through to SetCheckState.
				if(SyncedWithMediator && this.CheckState == value) return;
				SetCheckState(value);
			}
		}
		/// <summary>
		/// Unsynced writes update the local field and the inner mediator; synced writes go only to
		/// DataMediator.
		/// </summary>
		protected internal override void SetCheckState(CheckState value) {
			if(!SyncedWithMediator) {
				checkState = value;
				InnerDataMediator.SetNodeCheckState(GetID(), value);
				return;
			}
			DataMediator.SetNodeCheckState(GetID(), value);
		}
		protected bool NeedForceNodesPopulation() {
			// An expanded node or the mediator's root always loads its children. For a collapsed
			// node, reading RootNode goes through DataMediator, which throws if no mediator is
			// set.
			if(Expanded || this == DataMediator.RootNode)
				return true;
			// When client state can be loaded, the node populates if any stored node name begins
			// with its ID plus '_'. Example: ID "a" matches a stored "a_0".
			if(TreeView.CanLoadClientState()) {
				string id = GetID() + '_';
				foreach(object nodeName in DataMediator.GetNodeNames().Keys) {
					if(nodeName.ToString().StartsWith(id))
						return true;
				}
			}
			return false;
		}
		/// <summary>
		/// These explicit interface members forward to the protected internal members above.
		/// </summary>
		bool ITreeViewVirtualNode.SyncedWithMediator {
			get { return SyncedWithMediator; }
			set { SyncedWithMediator = value; }
		}
		VirtualModeTreeViewDataMediator ITreeViewVirtualNode.DataMediator {
			get { return DataMediator; }
			set { DataMediator = value; }
		}
		VirtualModeTreeViewDataMediator ITreeViewVirtualNode.InnerDataMediator {
			get { return InnerDataMediator; }
		}
		string ITreeViewVirtualNode.ParentIndexPath {
			get { return ParentIndexPath; }
			set { ParentIndexPath = value; }
		}
		void ITreeViewVirtualNode.ForceNodesPopulation() { this.ForceNodesPopulation(); }
	}

	[Editor("DevExpress.Web.Design.CommonDesignerEditor, DevExpress.Web.v18.1.Design, Version=18.1.15.0, Culture=neutral, PublicKeyToken=b88d1754d700e49a", typeof(System.Drawing.Design.UITypeEditor))]
	public class BootstrapTreeViewNodeCollection : TreeViewNodeCollection {
		public BootstrapTreeViewNodeCollection() { }
		public BootstrapTreeViewNodeCollection(BootstrapTreeViewNode node) : base(node) { }
		public BootstrapTreeViewNodeCollection(BootstrapTreeViewVirtualNode node) : base(node) { }

		/// <summary>
		/// Nodes created through Add are always BootstrapTreeViewNode instances, so the casts in
		/// the Add overloads below succeed.
		/// </summary>
		protected override TreeViewNode CreateNewNode(string text, string name, string iconCssClass, string navigateUrl, string target) {
			return new BootstrapTreeViewNode(text, name, iconCssClass, navigateUrl, target);
		}

		public new BootstrapTreeViewNode this[int index] {
			// Goes through the non-generic IList indexer and casts the stored item.
			get { return (BootstrapTreeViewNode)((System.Collections.IList)this)[index]; }
			set { ((System.Collections.IList)this)[index] = value; }
		}
		public new BootstrapTreeViewNode Add() {
			return (BootstrapTreeViewNode)base.Add();
		}
		public new BootstrapTreeViewNode Add(string text) {
			// Fills every unused argument with an empty string, never null.
			return (BootstrapTreeViewNode)base.Add(text, string.Empty, string.Empty, string.Empty, string.Empty);
		}
		public new BootstrapTreeViewNode Add(string text, string name) {
			return (BootstrapTreeViewNode)base.Add(text, name, string.Empty, string.Empty, string.Empty);
		}
		public BootstrapTreeViewNode Add(string text, string name, string iconCssClass) {
			return (BootstrapTreeViewNode)base.Add(text, name, iconCssClass, string.Empty, string.Empty);
		}
		public BootstrapTreeViewNode Add(string text, string name, string iconCssClass, string navigateUrl) {
			return (BootstrapTreeViewNode)base.Add(text, name, iconCssClass, navigateUrl, string.Empty);
		}
		public new BootstrapTreeViewNode Add(string text, string name, string iconCssClass, string navigateUrl, string target) {
			return (BootstrapTreeViewNode)base.Add(text, name, iconCssClass, navigateUrl, target);
		}
		public void AddRange(System.Collections.Generic.IEnumerable<BootstrapTreeViewNode> items) {
			base.AddRange<BootstrapTreeViewNode>(items);
		}
		public int IndexOf(Predicate<BootstrapTreeViewNode> match) {
			return base.IndexOf(match);
		}
		public new BootstrapTreeViewNode Find(Predicate<BootstrapTreeViewNode> match) {
			return base.Find(match);
		}
		public new System.Collections.Generic.IEnumerable<BootstrapTreeViewNode> FindAll(Predicate<BootstrapTreeViewNode> match) {
			return base.FindAll(match);
		}
		public void RemoveAll(Predicate<BootstrapTreeViewNode> match) {
			base.RemoveAll(match);
		}
		public new BootstrapTreeViewNodeCollection ForEach(Action<BootstrapTreeViewNode> action) {
			// Returns this collection, so calls can be chained.
			base.ForEach(action);
			return this;
		}
		public System.Collections.Generic.List<TOutput> ConvertAll<TOutput>(Converter<BootstrapTreeViewNode, TOutput> converter) {
			return base.ConvertAll(converter);
		}
		public new BootstrapTreeViewNode FindRecursive(Predicate<BootstrapTreeViewNode> match) {
			return base.FindRecursive(match);
		}
		public new System.Collections.Generic.IEnumerable<BootstrapTreeViewNode> FindAllRecursive(Predicate<BootstrapTreeViewNode> match) {
			return base.FindAllRecursive(match);
		}
		public void RemoveAllRecursive(Predicate<BootstrapTreeViewNode> match) {
			base.RemoveAllRecursive(match);
		}
		public new BootstrapTreeViewNode FindByName(string name) {
			return (BootstrapTreeViewNode)base.FindByName(name);
		}
		public new BootstrapTreeViewNode FindByText(string text) {
			return (BootstrapTreeViewNode)base.FindByText(text);
		}

		protected override Type[] GetKnownTypes() {
			// Lists both node classes as the item types this collection knows about.
			return new Type[] { typeof(BootstrapTreeViewNode), typeof(BootstrapTreeViewVirtualNode) };
		}
	}
}

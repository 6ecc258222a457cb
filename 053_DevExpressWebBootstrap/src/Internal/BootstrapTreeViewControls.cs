/*
 * Builds the server control tree that renders a tree view. The main control renders a nav element
 * that holds the root list, plus sample expand and collapse buttons and an optional sample loading
 * panel. Each list control renders a ul with one node control per visible node. A node control
 * adds an expand button and, when the children are rendered on the server, a nested sub-list,
 * which makes the structure recursive. Children are built in CreateControlHierarchy; classes and
 * icons are applied later in PrepareControlHierarchy. ClearControlFields resets the stored control
 * references.
 */
using System;
using System.ComponentModel;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
	/// <summary>
	/// The base for all tree view render controls; it keeps the owning tree view for use by
	/// subclasses.
	/// </summary>
	[ToolboxItem(false)]
	public class BootstrapTreeViewControlBase : ASPxInternalWebControl {
		protected BootstrapTreeView TreeView { get; private set; }
		public BootstrapTreeViewControlBase(BootstrapTreeView treeView) {
			TreeView = treeView;
		}
	}

	public class BootstrapTreeViewMainControl : BootstrapTreeViewControlBase {
		public BootstrapTreeViewMainControl(BootstrapTreeView treeView) : base(treeView) { }
		protected override bool HasRootTag() {
			return true;
		}
		/// <summary>
		/// Because TagKey is Unknown, the element name comes from TagName, so the root renders as
		/// nav.
		/// </summary>
		protected override string TagName {
			get { return "nav"; }
		}
		protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Unknown; } }

		/// <summary>
		/// These stay null unless they are created in CreateControlHierarchy.
		/// </summary>
		protected WebControl SampleExpandButton { get; private set; }
		protected WebControl SampleCollapseButton { get; private set; }
		protected WebControl SampleNodeLoadingPanel { get; private set; }

		protected override void ClearControlFields() {
			SampleExpandButton = null;
			SampleCollapseButton = null;
			SampleNodeLoadingPanel = null;
		}
		/// <summary>
		/// The root list is always added first. The sample buttons are skipped at design time and
		/// when expand buttons are off. The loading panel sample is added only in ShowNearNode mode
		/// and only when callbacks are enabled.
		/// </summary>
		protected override void CreateControlHierarchy() {
			Controls.Add(new BootstrapTreeViewMainListControl(TreeView));
			if(!DesignMode && TreeView.ShowExpandButtons) {
				CreateSampleButtons();
				if(TreeView.SettingsLoadingPanel.Mode == TreeViewLoadingPanelMode.ShowNearNode && TreeView.IsCallBacksEnabled())
					CreateSampleNodeLoadingPanel();
			}
		}
		protected override void PrepareControlHierarchy() {
			RenderUtils.AssignAttributes(TreeView, this);
			RenderUtils.AppendDefaultDXClassName(this, TreeView.CssClasses.GetControlCssClassForRender());
			RenderUtils.SetVisibility(this, TreeView.IsClientVisible(), true);
			// The panel is non-null only when the ShowNearNode and callbacks conditions held
			// during creation.
			if(SampleNodeLoadingPanel != null) {
				RenderUtils.AppendDefaultDXClassName(SampleNodeLoadingPanel, "node-lp");
				SampleNodeLoadingPanel.PrepareIconControl(TreeView.CssClasses.GetIconCssClassForRender("IconLoadingNode"), TreeView.IsAccessibilityCompliantRender());
			}
		}
		/// <summary>
		/// The fixed IDs SEB and SCB name the two sample buttons in the rendered output.
		/// </summary>
		protected void CreateSampleButtons() {
			SampleExpandButton = CreateToggleExpandButton(true);
			SampleExpandButton.ID = "SEB";
			Controls.Add(SampleExpandButton);
			SampleCollapseButton = CreateToggleExpandButton(false);
			SampleCollapseButton.ID = "SCB";
			Controls.Add(SampleCollapseButton);
		}
		/// <summary>
		/// true yields the IconExpandNode icon and false yields IconCollapseNode. Both buttons get
		/// the "expand-btn" and "sample" classes.
		/// </summary>
		protected WebControl CreateToggleExpandButton(bool isExpanded) {
			var button = BootstrapRenderUtils.CreateIconControl();
			RenderUtils.AppendDefaultDXClassName(button, "expand-btn");
			RenderUtils.AppendDefaultDXClassName(button, "sample");
			button.PrepareIconControl(isExpanded ? TreeView.CssClasses.GetIconCssClassForRender("IconExpandNode") : TreeView.CssClasses.GetIconCssClassForRender("IconCollapseNode"), TreeView.IsAccessibilityCompliantRender());
			return button;
		}
		protected void CreateSampleNodeLoadingPanel() {
			SampleNodeLoadingPanel = BootstrapRenderUtils.CreateIconControl();
			SampleNodeLoadingPanel.ID = "SNLP";
			Controls.Add(SampleNodeLoadingPanel);
		}
	}

	public class BootstrapTreeViewNodeListControl : BootstrapTreeViewControlBase {
		/// <summary>
		/// TreeView is taken with `as`, so it is null when the collection's owner is not a
		/// BootstrapTreeView.
		/// </summary>
		public BootstrapTreeViewNodeListControl(BootstrapTreeViewNodeCollection nodes) : base(nodes.TreeView as BootstrapTreeView) {
			Nodes = nodes;
		}
		protected BootstrapTreeViewNodeCollection Nodes { get; private set; }
		protected override bool HasRootTag() {
			return true;
		}
		protected override HtmlTextWriterTag TagKey {
			get { return HtmlTextWriterTag.Ul; }
		}
		/// <summary>
		/// Only visible nodes get a control. Indexes go through GetVisibleItem, so hidden nodes are
		/// skipped without shifting positions.
		/// </summary>
		protected override void CreateControlHierarchy() {
			for(int i = 0; i < Nodes.GetVisibleItemCount(); i++)
				Controls.Add(new BootstrapTreeViewNodeControl(Nodes.GetVisibleItem(i)));
		}
		protected override void PrepareControlHierarchy() {
			// Marks the ul as a Bootstrap nav list before adding the configured NodeList class.
			this.SetRenderElement(BootstrapRenderElement.Nav, BootstrapRenderElement.NavPills, BootstrapRenderElement.NavStacked);
			RenderUtils.AppendDefaultDXClassName(this, TreeView.CssClasses.GetCssClassForRender("NodeList"));
		}
	}
	public class BootstrapTreeViewMainListControl : BootstrapTreeViewNodeListControl {
		/// <summary>
		/// CallbackNodes is used when it is not null; otherwise the tree view's Nodes are used. The
		/// cast applies to CallbackNodes.
		/// </summary>
		public BootstrapTreeViewMainListControl(BootstrapTreeView treeView) : base((BootstrapTreeViewNodeCollection)treeView.CallbackNodes ?? treeView.Nodes) { }
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			// The list registers itself as the tree view's root container only after its node
			// controls exist.
			TreeView.RootNodesContainer = this;
		}
	}
	public class BootstrapTreeViewSubNodeListControl : BootstrapTreeViewNodeListControl {
		/// <summary>
		/// The cast throws if the node's child collection is not a BootstrapTreeViewNodeCollection.
		/// </summary>
		public BootstrapTreeViewSubNodeListControl(TreeViewNode node) : base((BootstrapTreeViewNodeCollection)node.Nodes) {
			Node = node;
		}
		protected TreeViewNode Node { get; private set; }
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			// A sub-list that is rendered for a collapsed node still reaches the markup, but it
			// carries the "collapsed" class.
			if(!Node.Expanded)
				RenderUtils.AppendDefaultDXClassName(this, "collapsed");
		}
	}

	/// <summary>
	/// Renders one node as a list item. Most properties read directly from the node or from the
	/// owning tree view.
	/// </summary>
	public class BootstrapTreeViewNodeControl : BootstrapListItemControl {
		public BootstrapTreeViewNodeControl(TreeViewNode node) {
			Node = node;
		}
		protected TreeViewNode Node {
			get;
			private set;
		}
		protected BootstrapTreeView TreeView {
			get { return (BootstrapTreeView)Node.TreeView; }
		}
		/// <summary>
		/// In virtual mode, a non-leaf node counts as expandable even when none of its children are
		/// loaded yet.
		/// </summary>
		protected bool IsExpandableVirtualNode {
			get { return TreeView.IsVirtualMode() && !Node.IsLeaf; }
		}
		protected override ITemplate Template {
			get { return TreeView.GetNodeTemplate(Node); }
		}
		protected override string TemplateContainerID {
			get { return TreeView.GetNodeTemplateContainerID(Node); }
		}
		protected override ITemplate TextTemplate {
			get { return TreeView.GetNodeTextTemplate(Node); }
		}
		protected override string TextTemplateContainerID {
			get { return TreeView.GetNodeTextTemplateContainerID(Node); }
		}
		protected override string Text {
			get { return TreeView.HtmlEncode(Node.GetRenderingText()); }
		}
		protected override string IconCssClass {
			get {
				return Node.Image.SpritePropertiesInternal.CssClass;
			}
		}
		/// <summary>
		/// Only the two Bootstrap node types carry a text class; any other node type yields null.
		/// </summary>
		protected override string TextCssClass {
			get {
				if(Node is BootstrapTreeViewNode)
					return ((BootstrapTreeViewNode)Node).TextCssClass;
				if(Node is BootstrapTreeViewVirtualNode)
					return ((BootstrapTreeViewVirtualNode)Node).TextCssClass;
				return null;
			}
		}
		protected override string ToolTip {
			get { return Node.ToolTip; }
		}
		protected override bool Enabled {
			get { return TreeView.IsEnabled() && Node.Enabled; }
		}
		protected override bool Selected {
			// Uses reference equality with the tree view's selected node.
			get { return Node == TreeView.SelectedNode; }
		}
		protected override string Url {
			get { return Node.GetRenderingNavigateUrl(); }
		}
		protected override string Target {
			get { return Node.GetRenderingTarget(); }
		}
		protected override bool IsAccessible {
			get { return TreeView.IsAccessibilityCompliantRender(); }
		}
		protected override BootstrapBadgeProperties Badge {
			get {
				if(Node is BootstrapTreeViewNode)
				   return ((BootstrapTreeViewNode)Node).Badge;
				if(Node is BootstrapTreeViewVirtualNode)
				   return ((BootstrapTreeViewVirtualNode)Node).Badge;
				return null;
			}
		}

		protected WebControl ExpandButtonControl { get; private set; }

		protected override void ClearControlFields() {
			base.ClearControlFields();
			ExpandButtonControl = null;
		}
		/// <summary>
		/// When a node template is used, no expand button or sub-list is built. The expand button
		/// is inserted at index 0 so that it comes before the link's other content. A sub-list is
		/// rendered only when the node is expanded, or when nothing loads children later. For
		/// example, a collapsed node with callbacks enabled gets no sub-list, while an expanded
		/// node with children always gets one.
		/// </summary>
		protected override void CreateControlHierarchy() {
			base.CreateControlHierarchy();
			if(Template == null) {
				if(HasExpandImageControl()) {
					ExpandButtonControl = BootstrapRenderUtils.CreateIconControl();
					LinkControl.Controls.AddAt(0, ExpandButtonControl);
					RenderUtils.AppendDefaultDXClassName(ExpandButtonControl, "expand-btn");
				}
				if(IsExpandableVirtualNode || Node.Nodes.GetVisibleItemCount() != 0) {
					var loadChildNodesOnClient = !Node.Expanded && (TreeView.IsCallBacksEnabled() || TreeView.AutoPostBack || TreeView.IsVirtualMode());
					if(!loadChildNodesOnClient)
						Controls.Add(new BootstrapTreeViewSubNodeListControl(Node));
				}
			}
			// Writes "true" or "false", by lowercasing the bool's string, only for accessible
			// rendering and only when visible children exist.
			if(IsAccessible && LinkControl != null && Node.Nodes.GetVisibleItemCount() > 0)
				RenderUtils.SetStringAttribute(LinkControl, "aria-expanded", Node.Expanded.ToString().ToLower());
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			if(ExpandButtonControl != null) {
				// An expanded node shows the collapse icon. A node with no visible children that
				// is not an expandable virtual node still keeps its button, because
				// HasExpandImageControl checks siblings, but the button is marked "invisible".
				ExpandButtonControl.PrepareIconControl(Node.Expanded ? TreeView.CssClasses.GetIconCssClassForRender("IconCollapseNode") : TreeView.CssClasses.GetIconCssClassForRender("IconExpandNode"), TreeView.IsAccessibilityCompliantRender());
				if(!IsExpandableVirtualNode && Node.Nodes.GetVisibleItemCount() == 0)
					RenderUtils.AppendDefaultDXClassName(ExpandButtonControl, "invisible");
			}
			// The shared Node class is appended first, then the node's own CssClass for the two
			// Bootstrap node types.
			RenderUtils.AppendDefaultDXClassName(this, TreeView.CssClasses.GetCssClassForRender("Node"));
			if(Node is BootstrapTreeViewNode)
				RenderUtils.AppendDefaultDXClassName(this, ((BootstrapTreeViewNode)Node).CssClass);
			else if(Node is BootstrapTreeViewVirtualNode)
				RenderUtils.AppendDefaultDXClassName(this, ((BootstrapTreeViewVirtualNode)Node).CssClass);
		}
		protected override TemplateContainerBase CreateTemplateContainer() {
			return new TreeViewNodeTemplateContainer(Node);
		}
		/// <summary>
		/// Returns true when expand buttons are on and any visible sibling, this node included, has
		/// visible children. For example, with siblings A (two children) and B (a leaf), both get a
		/// button, and B's button is made invisible in PrepareControlHierarchy.
		/// </summary>
		protected virtual bool HasExpandImageControl() {
			if(!TreeView.ShowExpandButtons)
				return false;
			if(IsExpandableVirtualNode)
				return true;
			for(int i = 0; i < Node.Parent.Nodes.GetVisibleItemCount(); i++) {
				if(Node.Parent.Nodes.GetVisibleItem(i).Nodes.GetVisibleItemCount() > 0)
					return true;
			}
			return false;
		}
		/// <summary>
		/// Nodes without badge settings, such as nodes of other types, never get a badge control.
		/// </summary>
		protected override bool HasBadgeControl() {
			if(Badge == null)
				return false;
			return base.HasBadgeControl();
		}
	}
}

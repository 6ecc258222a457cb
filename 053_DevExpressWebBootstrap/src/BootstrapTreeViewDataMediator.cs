/*
 * Makes tree view data binding produce Bootstrap node types and fill their icon CSS class. The
 * real-mode mediator creates a BootstrapTreeViewNode root. After the base binding of each site-map
 * node or data object, it copies an icon class from a configurable field. The virtual-mode
 * mediator creates a BootstrapTreeViewVirtualNode root that is linked back to the mediator.
 */
using System.Web;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapRealModeTreeViewDataMediator : RealModeTreeViewDataMediator {
		const string DefaultIconCssClassFieldName = "IconCssClass";

		public BootstrapRealModeTreeViewDataMediator(BootstrapTreeView treeView) : base(treeView) { }

		protected internal new BootstrapTreeView TreeView { get { return (BootstrapTreeView)base.TreeView; } }

		protected override TreeViewNode CreateRootNode() {
			return new BootstrapTreeViewNode(TreeView);
		}

		/// <summary>
		/// Uses the tree view's IconCssClassField, or "IconCssClass" when that is null or empty.
		/// </summary>
		protected string EffectiveIconCssClassField {
			get { return !string.IsNullOrEmpty(TreeView.IconCssClassField) ? TreeView.IconCssClassField : DefaultIconCssClassFieldName; }
		}

		protected override void DataBindPropertiesToSiteMapNode(TreeViewNode node, SiteMapNode siteMapNode) {
			base.DataBindPropertiesToSiteMapNode(node, siteMapNode);
			// Only a non-null site-map attribute overwrites the icon class, so a missing attribute
			// keeps the node's current value.
			if(siteMapNode[EffectiveIconCssClassField] != null)
				((BootstrapTreeViewNode)node).IconCssClass = siteMapNode[EffectiveIconCssClassField];
		}

		protected override void DataBindPropertiesToDataObjectProperties(TreeViewNode node, object dataObject) {
			base.DataBindPropertiesToDataObjectProperties(node, dataObject);
			DataUtils.GetFieldValue<string>(dataObject, EffectiveIconCssClassField, false, TreeView.DesignMode, (value) => { ((BootstrapTreeViewNode)node).IconCssClass = value; });
		}
	}

	public class BootstrapVirtualModeTreeViewDataMediator : VirtualModeTreeViewDataMediator {
		public BootstrapVirtualModeTreeViewDataMediator(BootstrapTreeView treeView) : base(treeView) { }

		protected override TreeViewNode CreateRootNode() {
			// DataMediator is set as the root is created; without it, the virtual node's
			// DataMediator getter throws on first use.
			return new BootstrapTreeViewVirtualNode(((BootstrapTreeView)TreeView)) { DataMediator = this };
		}
	}
}

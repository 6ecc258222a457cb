/*
 * Provides tree view event arguments that narrow the base Node property to BootstrapTreeViewNode
 * with a cast; the cast throws if the base holds another node type. The virtual-mode arguments
 * keep their own typed Children list and hand it to the base as TreeViewNode items through
 * GetChildren.
 */
using System.Collections.Generic;
using System.Linq;
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap {
	public class BootstrapTreeViewNodeCommandEventArgs : TreeViewNodeCommandEventArgs {
		public BootstrapTreeViewNodeCommandEventArgs(BootstrapTreeViewNode node, object commandSource, System.Web.UI.WebControls.CommandEventArgs originalArgs)
			: base(node, commandSource, originalArgs) { }
		public new BootstrapTreeViewNode Node {
			get { return (BootstrapTreeViewNode)base.Node; }
		}
	}
	public class BootstrapTreeViewNodeEventArgs : TreeViewNodeEventArgs {
		public BootstrapTreeViewNodeEventArgs(BootstrapTreeViewNode node) : base(node) { }
		public new BootstrapTreeViewNode Node {
			get {
				return (BootstrapTreeViewNode)base.Node;
			}
		}
	}
	public class BootstrapTreeViewNodeCancelEventArgs : TreeViewNodeCancelEventArgs {
		public BootstrapTreeViewNodeCancelEventArgs(BootstrapTreeViewNode node) : base(node) { }
		public new BootstrapTreeViewNode Node {
			get {
				return (BootstrapTreeViewNode)base.Node;
			}
		}
	}
	public class BootstrapTreeViewVirtualModeCreateChildrenEventArgs : TreeViewVirtualModeCreateChildrenEventArgs {
		IList<BootstrapTreeViewVirtualNode> children;
		public BootstrapTreeViewVirtualModeCreateChildrenEventArgs(string nodeName) : base(nodeName) { }
		/// <summary>
		/// Hides the base Children property. Handlers fill this list, and the base reads it through
		/// GetChildren.
		/// </summary>
		public new IList<BootstrapTreeViewVirtualNode> Children {
			get {
				return children;
			}
			set {
				children = value;
			}
		}
		/// <summary>
		/// Returns null when no children were set. Otherwise it returns a new list of the same
		/// nodes viewed as TreeViewNode.
		/// </summary>
		protected internal override IList<TreeViewNode> GetChildren() {
			if(Children == null)
				return null;
			return Children.Cast<TreeViewNode>().ToList();
		}
	}
}

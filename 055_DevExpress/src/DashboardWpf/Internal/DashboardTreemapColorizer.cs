/*
 * Colors each treemap item from the dashboard node held in its Tag. A leaf takes the node's own
 * color and the root is transparent. Any other item returns null, leaving its color unset.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System.Windows.Media;
	using DevExpress.Xpf.TreeMap;
	public class DashboardTreemapColorizer : TreeMapColorizerBase {
		protected override TreeMapDependencyObject CreateObject() {
			return new DashboardTreemapColorizer();
		}
		public override Color? GetItemColor(TreeMapItem item, TreeMapItemGroupInfo group) {
			TreemapNodeXpf node = item.Tag as TreemapNodeXpf;
			if (node != null) {
				if (node.IsLeaf)
					return node.Color;
				if (node.IsRoot)
					return Colors.Transparent;
			}
			return null;
		}
	}
}

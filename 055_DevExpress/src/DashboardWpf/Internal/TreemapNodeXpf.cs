/*
 * Wraps a dashboard treemap node for the WPF treemap, passing through its color, flags, label,
 * tooltip and value. The constructor builds the child level eagerly by handing each child node to
 * the generator. It stores the results as a list, so Children is fixed once construction ends.
 */
using System.Collections.Generic;
using System.Linq;
namespace DevExpress.DashboardWpf.Internal {
	public class TreemapNodeXpf {
		public TreemapNodeXpf(ITreemapNodeGenerator generator, IDashboardTreemapNode node) {
			Node = node;
			Generator = generator;
			Children = Node.Children.Select(x => Generator.Generate(x)).ToList();
		}
		public IEnumerable<TreemapNodeXpf> Children { get; private set; }
		public System.Windows.Media.Color Color { get { return Node.Color; } }
		public ITreemapNodeGenerator Generator { get; private set; }
		public bool IsLeaf { get { return Node.IsLeaf; } }
		public bool IsRoot { get { return Node.IsRoot; } }
		public object Label { get { return Node.Label; } }
		public IDashboardTreemapNode Node { get; private set; }
		public object ToolTip { get { return Node.ToolTip; } }
		public object Value { get { return Node.Value; } }
	}
}

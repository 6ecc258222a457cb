/*
 * Holds a chart pane's name and its scroll bar alignment.
 */
using DevExpress.Xpf.Charts;

namespace DevExpress.DashboardWpf.Internal {
	public class PaneViewModelXpf {
		public string Name { get; set; }
		public ScrollBarAlignment Alignment { get; set; }
	}
}

/*
 * Plain holders for a chart legend's visibility, position and orientation, and for one legend
 * entry's text and brush.
 */
using System.Windows.Media;

namespace DevExpress.DashboardWpf.Internal {
	public class ChartLegendViewModelXpf {
		public virtual bool? Visible { get; set; }
		public virtual DevExpress.Xpf.Charts.HorizontalPosition HorizontalPosition { get; set; }
		public virtual DevExpress.Xpf.Charts.VerticalPosition VerticalPosition { get; set; }
		public virtual System.Windows.Controls.Orientation Orientation { get; set; }

		public ChartLegendViewModelXpf() {
			// Visible starts as false, so the legend is hidden until it is set.
			Visible = false;
		}
	}
	public class LegendItem {
		public string Text { get; set; }
		public SolidColorBrush Color { get; set; }
	}
}

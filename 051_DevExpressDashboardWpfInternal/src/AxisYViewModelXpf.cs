/*
 * Holds the Y-axis settings for a chart (alignment, logarithmic base, title, grid spacing and side
 * margins of the visual and whole ranges), and hands all label formatting to a separate formatter.
 */
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Xpf.Charts;

namespace DevExpress.DashboardWpf.Internal {
	public class AxisYViewModelXpf : IAxisFormatter, IChartAxisGridSpacing {
		public ChartAxisViewModel ViewModel { get; set; }
		public AxisAlignment Alignment { get; set; }
		public int LogarithmicBase { get; set; }
		public bool TitleVisible { get; set; }
		public string Title { get; set; }
		public IAxisFormatter Formatter { get; set; }
		public int GridSpacing { get; set; }
		public int VisualRangeSideMarginsValue { get; set; }
		public bool VisualRangeAutoSideMargins { get; set; }
		public int WholeRangeSideMarginsValue { get; set; }
		public bool WholeRangeAutoSideMargins { get; set; }
		/// <summary>
		/// Formatter must be assigned before the first call, as the value and axis go straight to
		/// it.
		/// </summary>
		public string Format(object value, Axis2D axis) {
			return Formatter.Format(value, axis);
		}
	}
}

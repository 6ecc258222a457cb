/*
 * Holds one series entry for the range control: its data source, the member that supplies its
 * values, its chart series type, an argument color and a tag, with a fixed color member name.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System.Windows.Media;
	using DevExpress.DashboardCommon;

	public class RangeControlSeriesPoint : IRangeControlSeriesPoint {
		public Color ArgumentColor { get; set; }
		public string ColorDataMember { get { return "XPFColor"; } }
		public object DataSource { get; set; }
		public ChartSeriesType SeriesType { get; set; }
		public object Tag { get; set; }
		public string ValueDataMember { get; set; }
	}
}

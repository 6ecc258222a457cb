/*
 * Describes one series for the WPF chart: its pane, Y axis, series type, data members and display
 * options. The value-member properties map positions in ValueDataMembers to roles such as open,
 * high, low and close, so the list must be filled in the order the series type expects.
 */
using System.Collections.Generic;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.Xpf.Charts;
using System.Windows.Media;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardCommon.ViewerData;

namespace DevExpress.DashboardWpf.Internal {
	public class ChartSeriesItem : IChartSeriesItem {
		private readonly List<string> valueDataMembers = new List<string>();
		readonly PaneViewModelXpf pane;
		readonly AxisYViewModelXpf axisY;
		readonly ChartSeriesViewModelType seriesType;
		public ChartMultiDimensionalDataSourceBase SeriesData { get; set; }
		public PaneViewModelXpf Pane { get { return pane; } }
		public AxisYViewModelXpf AxisY { get { return axisY; } }
		public ChartSeriesViewModelType SeriesType { get { return this.seriesType; } }
		public string ArgumentDataMember { get; set; }
		public string ColorDataMember { get;  set; }
		/// <summary>
		/// Callers fill this list through the getter, and the list instance itself is never
		/// replaced.
		/// </summary>
		public List<string> ValueDataMembers {
			get { return valueDataMembers; }
		}
		public string ValueDataMember {
			// Throws when the list is empty. The indexed members below also throw when the list
			// has fewer entries than they read.
			get { return valueDataMembers[0]; }
		}
		public string Value2DataMember {
			get { return valueDataMembers.Count > 1 ? valueDataMembers[1] : null; }
		}
		public string OpenValueDataMember {
			get { return valueDataMembers[0]; }
		}
		public string HighValueDataMember {
			// For Stock the list holds high, low and close at indexes 0 to 2. For other types open
			// comes first, so high, low and close sit at 1 to 3 and four entries are needed.
			get { return seriesType == ChartSeriesViewModelType.Stock ? valueDataMembers[0] : valueDataMembers[1]; }
		}
		public string LowValueDataMember {
			get { return seriesType == ChartSeriesViewModelType.Stock ? valueDataMembers[1] : valueDataMembers[2]; }
		}
		public string CloseValueDataMember {
			get { return seriesType == ChartSeriesViewModelType.Stock ? valueDataMembers[2] : valueDataMembers[3]; }
		}
		public StockType ShowOpenClose {
			// Stock series show only the close value, and other types show both open and close,
			// matching the member layout above.
			get { return seriesType == ChartSeriesViewModelType.Stock ? StockType.Close : StockType.Both; }
		}
		ChartSeriesType IChartSeriesItem.SeriesType { get { return seriesType.ToChartSeriesType(); } }
		public XPFSeriesHolder Holder { get; set; }
		public string Name { get; set; }
		
		readonly DataFilterCollection dataFilters = new DataFilterCollection();
		public DataFilterCollection DataFilters {
			get { return dataFilters; }
		}
		public bool ShowInLegend { get; set; }
		public bool LabelsVisibility { get; set; }
		public ResolveOverlappingMode LabelsResolveOverlappingMode { get; set; }
		public bool MarkerVisible { get; set; }
		public SolidColorBrush Color { get; set; }
		public Bar2DLabelPosition BarLabelPosition { get; set; }
		public Bubble2DLabelPosition BubbleLabelPosition { get; set; }
		public bool BarShowForZeroValues { get; set; }
		public TextOrientation TextOrientation { get; set; }
		public ChartSeriesItem(PaneViewModelXpf pane, AxisYViewModelXpf axisY, ChartSeriesViewModelType seriesType) {
			this.pane = pane;
			this.axisY = axisY;
			this.seriesType = seriesType;
		}
	}
	public class VisibilityInPaneItem {
		public object Pane { get; set; }
		public bool Visible { get; set; }
	}
}

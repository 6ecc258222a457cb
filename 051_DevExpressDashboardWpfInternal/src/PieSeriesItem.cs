using System.Collections;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.Xpf.Charts;
namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// The series one pie draws: the measure it shows, the members its rows are read by and how it
	/// is drawn. Tag is the series axis point, which the data controller slices the data by.
	/// </summary>
	public class PieSeriesItem : ISeries {
		public PieSeriesItem(IList selectionValues, string valueDataMember) {
			SelectionValues = selectionValues;
			ValueDataMember = valueDataMember;
		}
		public IList SelectionValues { get; private set; }
		public string ValueDataMember { get; private set; }
		public object Tag { get; set; }
		public string Name { get; set; }
		public PieType PieType { get; set; }
		public PieLabelPosition LabelPosition { get; set; }
		public string ArgumentDataMember { get; set; }
		public string ColorDataMember { get; set; }
		public IEnumerable DataSource { get; set; }
		AxisPoint ISeries.Point { get { return Tag as AxisPoint; } }
		object ISeries.AxisY { get { return null; } }
	}
}

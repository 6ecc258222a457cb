using DevExpress.DashboardCommon.ViewerData;
using DevExpress.Xpf.Charts;
namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// One slice of a pie: the pie it belongs to, the data row it is drawn from (Argument) and the
	/// presentation the chart gave it. Its axis point is the slice's argument.
	/// </summary>
	public class PiePointItem : KpiInteractivityElementBase, IPiePointItem {
		public PiePointItem(PieItemViewModelXpf owner, AxisPoint axisPoint)
			: base(owner, axisPoint) {
		}
		public PieItem Pie { get; set; }
		public object Argument { get; set; }
		public SeriesPointPresentationData Presentation { get { return GetValue<SeriesPointPresentationData>(); } set { SetValue(value); } }
		public override bool IsHighlighted { get { return GetValue<bool>(); } set { SetValue(value); } }
		public override bool IsSelected { get { return GetValue<bool>(); } set { SetValue(value); } }
	}
}

/*
 * Identifies one range control series by its axis point, Y axis object and value data member. All
 * three are set once in the constructor, and the range item caches a configurator under each
 * instance.
 */
namespace DevExpress.DashboardWpf.Internal {
	using DevExpress.DashboardCommon.Viewer;
  using DevExpress.DashboardCommon.ViewerData;

	public class RangeSeries : ISeries {
	  readonly AxisPoint axisPoint;
	  readonly object axisY;
	  readonly string valueDataMember;
	  public RangeSeries(AxisPoint axisPoint, object axisY, string valueDataMember) {
			this.axisPoint = axisPoint;
			this.axisY = axisY;
			this.valueDataMember = valueDataMember;
		}
		public object AxisY { get { return axisY; } }
		public AxisPoint Point { get { return axisPoint; } }
		public string ValueDataMember { get { return valueDataMember; } }
	}
}

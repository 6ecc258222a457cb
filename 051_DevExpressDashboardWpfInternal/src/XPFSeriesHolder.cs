/*
 * Identifies a series by its axis point and its template view model. Two holders with equal Point
 * and ViewModel are equal and hash alike, whatever their other properties hold.
 */
using System;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.ViewModel;

namespace DevExpress.DashboardWpf.Internal {
	public class XPFSeriesHolder : ISeries {
		public object AxisY { get; set; }
		public AxisPoint Point { get; set; }
		public string ValueDataMember { get; set; }
		public string SeriesName { get;  set; }
		public ChartSeriesTemplateViewModel ViewModel { get;  set; }
		public override bool Equals(object obj) {
			XPFSeriesHolder xpfObj = obj as XPFSeriesHolder;
			if(xpfObj != null)
				return Point.Equals(xpfObj.Point) && ViewModel.Equals(xpfObj.ViewModel);
			return base.Equals(obj);
		}
		public override int GetHashCode() {
			return Point.GetHashCode() ^ ViewModel.GetHashCode();
		}
	}
}

using System;
namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// A mouse event over a pie: the pie, the slice under the pointer (null when none) and the
	/// original mouse event.
	/// </summary>
	public class PieItemMouseEventArgs : EventArgs {
		public PieItemMouseEventArgs(PieItem pie, PiePointItem piePoint, object originalEvent) {
			Pie = pie;
			PiePoint = piePoint;
			OriginalEvent = originalEvent;
		}
		public PieItem Pie { get; private set; }
		public PiePointItem PiePoint { get; private set; }
		public object OriginalEvent { get; private set; }
	}
}

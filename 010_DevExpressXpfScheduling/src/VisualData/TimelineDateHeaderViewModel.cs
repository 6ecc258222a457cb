/*
 * Date header view model that forwards its constructor arguments unchanged to the base and adds
 * internal row, column, span and column-count placement values.
 */
using System.Collections.Generic;
using DevExpress.XtraScheduler;
namespace DevExpress.Xpf.Scheduling.VisualData {
	public class TimelineDateHeaderViewModel : DateHeaderViewModel {
		public TimelineDateHeaderViewModel(SchedulerControl scheduler, TimeInterval interval, ResourceItem resource, IEnumerable<string> displayTexts) : base (scheduler, interval, resource, displayTexts) {
		}
		/// <summary>
		/// Each placement value starts at zero and is stored without validation here.
		/// </summary>
		internal double Row { get; set; }
		internal double Column { get; set; }
		internal double RowSpan { get; set; }
		internal double ColumnSpan { get; set; }
		internal double ColumnsCount { get; set; }
	}
}

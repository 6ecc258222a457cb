/*
 * A shared selectable interval that stands for no selection: an empty date range, the empty
 * resource, and never selected.
 */
using DevExpress.Mvvm;
namespace DevExpress.Xpf.Scheduling.Input {
	public class EmptySelectableInterval : ISelectableInterval {
		static ISelectableInterval instance = new EmptySelectableInterval();
		public static ISelectableInterval Instance { get { return instance; } }
		public DateTimeRange Interval { get { return DateTimeRange.Empty; } }
		public ResourceItem Resource { get { return ResourceItemEmpty.Resource; } }
		public bool IsSelected { get { return false; } }
	}
}

/*
 * Conversions between TimeSpanRange and TimeOfDayInterval that copy Start and End across
 * unchanged.
 */
using DevExpress.Mvvm;
using DevExpress.XtraScheduler;
namespace DevExpress.Xpf.Scheduling.Internal {
	static class TimeSpanRangeHelper {
		public static TimeOfDayInterval ToTimeOfDayInterval(this TimeSpanRange x) {
			return new TimeOfDayInterval(x.Start, x.End);
		}
		public static TimeSpanRange ToTimeSpanRange(this TimeOfDayInterval x) {
			return new TimeSpanRange(x.Start, x.End);
		}
	}
}

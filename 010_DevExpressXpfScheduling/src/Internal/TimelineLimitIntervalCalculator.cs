/*
 * Keeps a timeline view's start and selected interval inside the scheduler's limit interval, using
 * the main scale of the view's scale controller. CoerceStart returns a start aligned to a scale
 * range and stores that range in timeRange, read through TimeRange, so TimeRange reflects the last
 * CoerceStart call. CreateShiftedSelectedInterval moves the selection by the exact offset between
 * the requested start and the first visible interval.
 */
using DevExpress.Mvvm;
using System;
using System.Linq;
using DevExpress.XtraScheduler;

namespace DevExpress.Xpf.Scheduling.Internal {
	class TimelineLimitIntervalCalculator : ILimitIntervalCalculator {
		readonly TimelineView view;
		DateTimeRange timeRange;
		public TimelineLimitIntervalCalculator(TimelineView view) {
			this.view = view;
		}
		public DateTimeRange TimeRange {
			get { return timeRange; }
		}
		public DateTime CoerceStart(DateTime start) {
			DateTimeRange limitInterval = view.Scheduler.LimitInterval;
			DateTime minStart = limitInterval.Start;
			bool dummy;
			TimeScaleController controller = view.ScaleController;
			ITimeScale scale = controller.MainScaleInfo.Scale;
			// Below the limit, or with a zero-length limit, the scale range at the limit start is
			// used when GetTimeRange sets its out flag; otherwise the controller's next range is
			// taken.
			if(start < minStart || limitInterval.Duration == TimeSpan.Zero) {
				timeRange = scale.GetTimeRange(minStart, out dummy);
				if(dummy) return minStart;
				timeRange = controller.GetNextTimeRange(minStart);
				return timeRange.Start;
			}
			DateTime maxStart = limitInterval.End;
			// At or past the limit end, steps back one range at a time until a range starts before
			// the limit end.
			if(start >= maxStart) {
				DateTimeRange range = controller.GetPrevTimeRange(start);
				while(range.Start >= maxStart)
					range = controller.GetPrevTimeRange(range.Start);
				timeRange = range;
				return timeRange.Start;
			}
			// Inside the limit, the range at start is used when the out flag is set; otherwise the
			// previous range, or the next one when the previous is empty.
			timeRange = scale.GetTimeRange(start, out dummy);
			if(dummy) return start;
			timeRange = controller.GetPrevTimeRange(start);
			if(timeRange.IsEmpty) timeRange = controller.GetNextTimeRange(start);
			return timeRange.Start;
		}
		public DateTimeRange CreateShiftedSelectedInterval(DateTime start) {
			SchedulerControl scheduler = view.Scheduler;
			DateTimeRange limitInterval = scheduler.LimitInterval;
			TimeSpan offset = start - scheduler.VisibleIntervals.First().Start;
			if(offset == TimeSpan.Zero)
				return scheduler.SelectedInterval;
			DateTimeRange selectedInterval = scheduler.SelectedInterval;
			DateTime shiftedStart = selectedInterval.Start + offset;
			DateTime shiftedEnd = selectedInterval.End + offset;
			DateTime maxEnd = limitInterval.End;
			DateTime actualMaxEnd = GetActualEnd(maxEnd);
			if(shiftedEnd <= actualMaxEnd)
				return new DateTimeRange(shiftedStart, shiftedEnd);
			if(shiftedStart >= actualMaxEnd) {
				// A shifted selection that starts past the limit end is replaced by the last
				// scale range inside the limit.
				bool dummy;
				return view.ScaleController.MainScaleInfo.Scale.GetTimeRange(actualMaxEnd, out dummy);
			}
			// When the shifted selection straddles the limit end, its end is clamped to the limit end.
			return new DateTimeRange(shiftedStart, maxEnd);
		}
		/// <summary>
		/// Returns value itself when it lies after the start of its scale range; when it sits on a
		/// range start, returns the last tick of the previous range.
		/// </summary>
		DateTime GetActualEnd(DateTime value) {
			bool dummy;
			ITimeScale scale = view.ScaleController.MainScaleInfo.Scale;
			DateTimeRange range = scale.GetTimeRange(value, out dummy);
			if(value > range.Start) return value;
			else return scale.GetPrevTimeRange(value).End.AddTicks(-1);
		}
	}
}

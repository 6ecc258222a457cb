/*
 * Concrete view-property model classes for the Day, Work Week, Full Week, Week, Month, Timeline
 * and Agenda views. Each explicitly implements ISchedulerViewPropertiesBase.Changed by forwarding
 * add and remove to the inherited Changed event. A handler attached through the interface
 * therefore lands on the same event the base class raises.
 */
using DevExpress.XtraScheduler;
namespace DevExpress.XtraScheduler.Native {
	public class DayViewProperties : SchedulerViewPropertiesBase, IDayViewProperties {
		event SchedulerControlStateChangedEventHandler ISchedulerViewPropertiesBase.Changed { add { base.Changed += value; } remove { base.Changed -= value; } }
	}
	public class WorkWeekViewProperties : DayViewProperties, IWorkWeekViewProperties {
		event SchedulerControlStateChangedEventHandler ISchedulerViewPropertiesBase.Changed { add { base.Changed += value; } remove { base.Changed -= value; } }
	}
	public class TimelineViewProperties : SchedulerViewPropertiesBase, ITimelineViewProperties {
		event SchedulerControlStateChangedEventHandler ISchedulerViewPropertiesBase.Changed { add { base.Changed += value; } remove { base.Changed -= value; } }
	}
	public class WeekViewProperties : SchedulerViewPropertiesBase, IWeekViewProperties {
		event SchedulerControlStateChangedEventHandler ISchedulerViewPropertiesBase.Changed { add { base.Changed += value; } remove { base.Changed -= value; } }
	}
	public class MonthViewProperties : WeekViewProperties, IMonthViewProperties {
		event SchedulerControlStateChangedEventHandler ISchedulerViewPropertiesBase.Changed { add { base.Changed += value; } remove { base.Changed -= value; } }
	}
	public class FullWeekViewProperties : DayViewProperties, IFullWeekViewProperties {
		public FullWeekViewProperties() : base() {
			// Runs after the base constructor, so a new full-week view starts disabled whatever
			// DayViewProperties set.
			this.Enabled = false;
		}
		event SchedulerControlStateChangedEventHandler ISchedulerViewPropertiesBase.Changed { add { base.Changed += value; } remove { base.Changed -= value; } }
	}
	public class AgendaViewProperties : SchedulerViewPropertiesBase, IAgendaViewProperties {
		/// <summary>
		/// Starts at 1, the smallest value the setter accepts.
		/// </summary>
		int dayCount = 1;
		public int DayCount {
			get { return dayCount; }
			set {
				// Values below 1 go to Exceptions.ThrowArgumentException. A change such as 1 to 7
				// raises the typed property-changed notification with old 1 and new 7, then
				// Changed with SchedulerControlChangeType.Other. Setting 7 again raises nothing.
				if (value < 1)
					Exceptions.ThrowArgumentException("DayCount", value);
				if (dayCount == value)
					return;
				int oldValue = dayCount;
				this.dayCount = value;
				this.RaisePropertyChanged<int>("DayCount", oldValue, value);
				this.RaiseChanged(SchedulerControlChangeType.Other);
			}
		}
		event SchedulerControlStateChangedEventHandler ISchedulerViewPropertiesBase.Changed { add { base.Changed += value; } remove { base.Changed -= value; } }
	}
}

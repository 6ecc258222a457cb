// Stand-in for the scheduler core's date, week-day, time-span and navigation helpers that fragment 004 uses.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;

namespace DevExpress.XtraScheduler {
    public enum FirstDayOfWeek { System, Sunday, Monday, Tuesday, Wednesday, Thursday, Friday, Saturday }
}

namespace DevExpress.XtraScheduler.Services {
    public interface IDateTimeNavigationService {
        void GoToDate(DateTime date, SchedulerViewType viewType);
        void GoToDate(DateTime date);
    }
}

namespace DevExpress.XtraScheduler.Native {
    /// <summary>Converts between days of the week and the WeekDays flags.</summary>
    public static class DateTimeHelper {
        public static WeekDays ToWeekDays(DayOfWeek day) { return (WeekDays)(1 << (int)day); }
        /// <summary>The first day that the flags hold (Sunday first).</summary>
        public static DayOfWeek ToDayOfWeek(WeekDays days) {
            for(int i = 0; i < 7; i++) if(((int)days & (1 << i)) != 0) return (DayOfWeek)i;
            return DayOfWeek.Sunday;
        }
        public static DayOfWeek ConvertFirstDayOfWeek(FirstDayOfWeek first) {
            return first == FirstDayOfWeek.System ? CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek : (DayOfWeek)((int)first - 1);
        }
        /// <summary>The seven days of the week, from the given first day.</summary>
        public static DayOfWeek[] GetWeekDays(DayOfWeek firstDay) { return Enumerable.Range(0, 7).Select(i => (DayOfWeek)(((int)firstDay + i) % 7)).ToArray(); }
    }
    /// <summary>The names of the views as the user sees them.</summary>
    public static class ViewDisplayNames {
        public static string Get(SchedulerViewType type) {
            switch(type) {
                case SchedulerViewType.WorkWeek: return "Work Week";
                case SchedulerViewType.FullWeek: return "Full Week";
                default: return type.ToString();
            }
        }
    }
    public static class DateTimeFormatHelper {
        public static DateTimeFormatInfo CurrentUIDateTimeFormat { get { return CultureInfo.CurrentUICulture.DateTimeFormat; } }
    }
    /// <summary>A time span in words: "1 day", "2 hours", "15 minutes" (its largest whole unit; negative spans read as positive).</summary>
    public static class HumanReadableTimeSpanHelper {
        public static string ToString(TimeSpan span) {
            if(span.Ticks < 0) span = span.Negate();
            Func<int, string, string> words = (n, unit) => n + " " + unit + (n == 1 ? string.Empty : "s");
            if(span.TotalDays >= 7 && span.TotalDays % 7 == 0) return words((int)(span.TotalDays / 7), "week");
            if(span.TotalDays >= 1 && span.TotalHours % 24 == 0) return words((int)span.TotalDays, "day");
            if(span.TotalHours >= 1 && span.TotalMinutes % 60 == 0) return words((int)span.TotalHours, "hour");
            return words((int)span.TotalMinutes, "minute");
        }
    }
    /// <summary>The spans a reminder can be snoozed by.</summary>
    public static class ReminderTimeSpans {
        public static readonly TimeSpan[] BeforeStartTimeSpanValues = { TimeSpan.FromMinutes(-15), TimeSpan.FromMinutes(-10), TimeSpan.FromMinutes(-5), TimeSpan.Zero };
        public static readonly TimeSpan[] ReminderTimeSpanWithoutZeroValues = { TimeSpan.FromMinutes(5), TimeSpan.FromMinutes(10), TimeSpan.FromMinutes(15), TimeSpan.FromMinutes(30), TimeSpan.FromHours(1), TimeSpan.FromHours(2), TimeSpan.FromHours(4), TimeSpan.FromDays(1), TimeSpan.FromDays(7) };
    }
}

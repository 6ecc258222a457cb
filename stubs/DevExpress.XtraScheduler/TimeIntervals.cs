// Stand-in for the scheduler core names that the WPF scheduler fragment (010) uses beside the WinForms scheduler: week days, interval
// collections, time-of-day ranges, resources, mapping converters and the boolean field mapping.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;

namespace DevExpress.XtraScheduler
{
    [Flags]
    public enum WeekDays { None = 0, Sunday = 1, Monday = 2, Tuesday = 4, Wednesday = 8, Thursday = 16, Friday = 32, Saturday = 64, WeekendDays = Sunday | Saturday, WorkDays = Monday | Tuesday | Wednesday | Thursday | Friday, EveryDay = WeekendDays | WorkDays }

    public partial class TimeInterval
    {
        public TimeInterval() { }
        public TimeInterval(DateTime start, TimeSpan duration) { Start = start; End = start + duration; }
        public TimeInterval(DateTime start, DateTime end) { Start = start; End = end; }
        public TimeSpan Duration => End - Start;
    }

    public partial class TimeIntervalCollection : List<TimeInterval>
    {
        public DateTime Start => Count == 0 ? DateTime.MinValue : this.Min(x => x.Start);
        public DateTime End => Count == 0 ? DateTime.MinValue : this.Max(x => x.End);
        public TimeIntervalCollection Clone()
        {
            TimeIntervalCollection result = (TimeIntervalCollection)Activator.CreateInstance(GetType());
            result.AddRange(this.Select(x => new TimeInterval(x.Start, x.End)));
            return result;
        }
        public void Shift(TimeSpan offset)
        {
            foreach (TimeInterval interval in this) { interval.Start += offset; interval.End += offset; }
        }
        /// <summary>Every day that an interval of the collection touches, in order, once each.</summary>
        public List<DateTime> ToDateTimeCollection()
        {
            SortedSet<DateTime> days = new SortedSet<DateTime>();
            foreach (TimeInterval interval in this)
                for (DateTime day = interval.Start.Date; day < interval.End || day == interval.Start.Date; day = day.AddDays(1))
                    days.Add(day);
            return days.ToList();
        }
    }

    /// <summary>Intervals of whole days.</summary>
    public partial class DayIntervalCollection : TimeIntervalCollection { }

    /// <summary>Intervals of whole weeks.</summary>
    public partial class WeekIntervalCollection : TimeIntervalCollection { }

    /// <summary>A span of the day, from Start to End (both measured from midnight).</summary>
    public partial class TimeOfDayInterval
    {
        public TimeOfDayInterval() { }
        public TimeOfDayInterval(TimeSpan start, TimeSpan end) { Start = start; End = end; }
        public TimeSpan Start { get; set; }
        public TimeSpan End { get; set; }
        public TimeSpan Duration => End - Start;
    }

    /// <summary>Converts a field's value to and from the scheduler's value when a mapping reads or writes it.</summary>
    public partial interface ISchedulerMappingConverter
    {
        object Convert(object obj, Type targetType, object parameter);
        object ConvertBack(object obj, Type targetType, object parameter);
    }

    public partial class Resource
    {
        public object Id { get; set; }
        public string Caption { get; set; }
        public bool Visible { get; set; } = true;
    }

    /// <summary>Maps a boolean member of a scheduler object to a data field, through an optional converter.</summary>
    public abstract partial class BooleanPropertyMapping
    {
        public abstract string Name { get; set; }
        public object DataContext { get; set; }
        public Func<object, object> Converter { get; set; }
        public abstract object GetValueCore(object obj);
        public abstract void SetValueCore(object obj, object val);
        protected object GetValueViaConverter(bool value, object context, Func<bool, object> convert)
        {
            DataContext = context;
            object result = convert(value);
            return Converter == null ? result : Converter(result);
        }
        protected bool SetValueViaConverter(object value, object context, Func<object, bool> convert)
        {
            DataContext = context;
            return convert(value);
        }
        /// <summary>Reads booleans, numbers (non-zero is true) and the texts true/false/yes/no/1/0; anything else is false.</summary>
        public static bool ValueToBoolean(object value)
        {
            if (value == null || value is DBNull) return false;
            if (value is bool) return (bool)value;
            if (value is string)
            {
                string text = ((string)value).Trim();
                bool parsed;
                if (bool.TryParse(text, out parsed)) return parsed;
                if (string.Equals(text, "yes", StringComparison.OrdinalIgnoreCase)) return true;
                double number;
                return double.TryParse(text, NumberStyles.Any, CultureInfo.InvariantCulture, out number) && number != 0;
            }
            try { return Convert.ToDouble(value, CultureInfo.InvariantCulture) != 0; }
            catch (InvalidCastException) { return false; }
            catch (FormatException) { return false; }
        }
    }
}

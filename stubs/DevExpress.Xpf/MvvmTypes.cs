// Stand-in for the outside MVVM library's value types (DevExpress.Mvvm): date-time and time-span ranges with the interval arithmetic their callers use.
using System;

namespace DevExpress.Mvvm {
    public struct DateTimeRange : IEquatable<DateTimeRange> {
        public static readonly DateTimeRange Empty = new DateTimeRange();
        readonly DateTime start;
        readonly DateTime end;
        public DateTimeRange(DateTime start, DateTime end) { this.start = start; this.end = end; }
        public DateTimeRange(DateTime start, TimeSpan duration) : this(start, start + duration) { }
        public DateTime Start { get { return start; } }
        public DateTime End { get { return end; } }
        public TimeSpan Duration { get { return end - start; } }
        public bool IsEmpty { get { return start == default(DateTime) && end == default(DateTime); } }
        public bool IsValid { get { return end >= start; } }
        public bool Contains(DateTime value) { return value >= start && value < end; }
        public bool Contains(DateTimeRange range) { return range.start >= start && range.end <= end; }
        public static DateTimeRange Intersect(DateTimeRange range1, DateTimeRange range2) { return range1.Intersect(range2); }
        /// <summary>The common part of two ranges; Empty when they do not overlap.</summary>
        public DateTimeRange Intersect(DateTimeRange range) {
            DateTime s = start > range.start ? start : range.start;
            DateTime e = end < range.end ? end : range.end;
            if(s > e || (s == e && Duration != TimeSpan.Zero && range.Duration != TimeSpan.Zero)) return Empty;
            return new DateTimeRange(s, e);
        }
        public DateTimeRange Union(DateTimeRange range) {
            if(IsEmpty) return range;
            if(range.IsEmpty) return this;
            return new DateTimeRange(start < range.start ? start : range.start, end > range.end ? end : range.end);
        }
        public bool Equals(DateTimeRange other) { return start == other.start && end == other.end; }
        public override bool Equals(object obj) { return obj is DateTimeRange && Equals((DateTimeRange)obj); }
        public override int GetHashCode() { return start.GetHashCode() ^ (end.GetHashCode() * 31); }
        public static bool operator ==(DateTimeRange a, DateTimeRange b) { return a.Equals(b); }
        public static bool operator !=(DateTimeRange a, DateTimeRange b) { return !a.Equals(b); }
        public override string ToString() { return string.Format("{0} - {1}", start, end); }
    }

    public struct TimeSpanRange {
        public TimeSpanRange(TimeSpan start, TimeSpan end) { Start = start; End = end; }
        public TimeSpan Start { get; }
        public TimeSpan End { get; }
        public TimeSpan Duration { get { return End - Start; } }
    }
}

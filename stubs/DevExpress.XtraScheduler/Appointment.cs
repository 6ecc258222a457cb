// Stand-in for the scheduler core's appointment members that the web scheduler fragment (004) reads: ids, labels, status, resources,
// recurrence (pattern and rule), the reminder, and deleting from the collection that holds it.
using System;
using System.Collections.Generic;

namespace DevExpress.XtraScheduler {
    public interface IIdProvider {
        void SetId(object id);
    }
    public interface IPersistentObject {
        object Id { get; set; }
    }
    /// <summary>What the scheduler core reads of an appointment beside its public members.</summary>
    public interface IInternalAppointment {
        Native.TimeZoneEngine TimeZoneEngine { get; }
    }
    public partial class Appointment : IIdProvider, IPersistentObject, IInternalAppointment {
        Native.TimeZoneEngine IInternalAppointment.TimeZoneEngine { get { return Owner == null ? null : Owner.TimeZoneEngine; } }
        internal AppointmentCollection Owner;
        void IIdProvider.SetId(object id) { Id = id; }
        public string TimeZoneId { get; set; }
        RecurrenceInfo recurrenceInfo;
        public Appointment(AppointmentType type) : this(type, DateTime.Today, DateTime.Today.AddHours(1), string.Empty) { }
        public object Id { get; set; }
        public string Location { get; set; }
        public string Description { get; set; }
        public object LabelKey { get; set; }
        public object StatusKey { get; set; }
        public int LabelId { get { return LabelKey is int ? (int)LabelKey : 0; } set { LabelKey = value; } }
        public int StatusId { get { return StatusKey is int ? (int)StatusKey : 0; } set { StatusKey = value; } }
        public object ResourceId { get { return ResourceIds.Count > 0 ? ResourceIds[0] : null; } set { ResourceIds.Clear(); if(value != null) ResourceIds.Add(value); } }
        public List<object> ResourceIds { get; } = new List<object>();
        public TimeSpan Duration { get { return End - Start; } set { End = Start + value; } }
        public TimeInterval GetInterval() { return new TimeInterval(Start, End); }
        /// <summary>For an occurrence: the pattern it was made from.</summary>
        public Appointment RecurrencePattern { get; set; }
        public bool IsRecurring { get { return Type != AppointmentType.Normal; } }
        /// <summary>The recurrence rule: the pattern's own, or (for an occurrence) its pattern's.</summary>
        public RecurrenceInfo RecurrenceInfo {
            get {
                if(RecurrencePattern != null && RecurrencePattern != this) return RecurrencePattern.RecurrenceInfo;
                if(recurrenceInfo == null && Type == AppointmentType.Pattern) recurrenceInfo = new RecurrenceInfo { Start = Start };
                return recurrenceInfo;
            }
        }
        /// <summary>The end of the occurrence as the rule made it (before any change to it).</summary>
        public DateTime OriginalOccurrenceEnd { get; set; }
        public Reminder Reminder { get; set; }
        public bool HasReminder { get { return Reminder != null; } }
        public Reminder CreateReminder() { Reminder = new Reminder(this); return Reminder; }
        /// <summary>Removes the appointment from the storage collection that holds it.</summary>
        public void Delete() { if(Owner != null) Owner.Remove(this); Dispose(); }
    }

    /// <summary>A recurrence rule: every Periodicity days/weeks/months/years from Start, until End or OccurrenceCount times.</summary>
    public class RecurrenceInfo : IRecurrenceInfo {
        public Guid Id { get; } = Guid.NewGuid();
        public RecurrenceType Type { get; set; }
        public RecurrenceRange Range { get; set; }
        public int OccurrenceCount { get; set; } = 10;
        public DateTime Start { get; set; }
        public DateTime End { get; set; }
        public WeekDays WeekDays { get; set; } = WeekDays.Monday;
        public int Periodicity { get; set; } = 1;
        public int DayNumber { get; set; } = 1;
        public int Month { get; set; } = 1;
        public WeekOfMonth WeekOfMonth { get; set; }
    }

    public partial class AppointmentCollection {
        /// <summary>The time zone conversions of the storage that holds the collection.</summary>
        public Native.TimeZoneEngine TimeZoneEngine { get; set; } = new Native.TimeZoneEngine();
        protected override void OnInsert(int index, object value) { Appointment apt = value as Appointment; if(apt != null) apt.Owner = this; base.OnInsert(index, value); }
    }

    public partial class Resource : ResourceBase { }
}

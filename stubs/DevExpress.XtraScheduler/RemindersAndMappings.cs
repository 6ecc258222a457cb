// Stand-in for the scheduler core names that the web scheduler fragment (004) uses: reminders, recurrence, mappings, the inner control
// and views, time zones and the data controller.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;

namespace DevExpress.XtraScheduler {
    /// <summary>A change of a bound list that a handler may cancel.</summary>
    public class CancelListChangedEventArgs : CancelEventArgs {
        public CancelListChangedEventArgs(ListChangedEventArgs change) { Change = change; }
        public ListChangedEventArgs Change { get; private set; }
    }
    /// <summary>Asks the host for the appointments of an interval.</summary>
    public class FetchAppointmentsEventArgs : EventArgs {
        public FetchAppointmentsEventArgs(TimeInterval interval) { Interval = interval; }
        public TimeInterval Interval { get; private set; }
        public bool ForceReloadAppointments { get; set; }
    }
    /// <summary>An object (appointment, resource) about to change; a handler may cancel.</summary>
    public class PersistentObjectCancelEventArgs : CancelEventArgs {
        public PersistentObjectCancelEventArgs(object obj) { Object = obj; }
        public object Object { get; private set; }
    }
    /// <summary>Objects (appointments, resources) that changed.</summary>
    public class PersistentObjectsEventArgs : EventArgs {
        public PersistentObjectsEventArgs(IList objects) { Objects = objects; }
        public IList Objects { get; private set; }
    }
    public delegate void CancelListChangedEventHandler(object sender, CancelListChangedEventArgs e);
    public delegate void FetchAppointmentsEventHandler(object sender, FetchAppointmentsEventArgs e);
    public interface IRecurrenceInfo {
        RecurrenceType Type { get; set; }
        RecurrenceRange Range { get; set; }
        int OccurrenceCount { get; set; }
        DateTime End { get; set; }
        WeekDays WeekDays { get; set; }
        int Periodicity { get; set; }
        int DayNumber { get; set; }
        int Month { get; set; }
        WeekOfMonth WeekOfMonth { get; set; }
        DateTime Start { get; set; }
    }
    public delegate void PersistentObjectCancelEventHandler(object sender, PersistentObjectCancelEventArgs e);
    public delegate void PersistentObjectsEventHandler(object sender, PersistentObjectsEventArgs e);
    public enum RecurrenceRange { EndByDate, NoEndDate, OccurrenceCount }
    public enum RecurrenceType { Daily, Monthly, Weekly, Yearly }
    /// <summary>An alert due TimeBeforeStart ahead of its appointment's start; Dismiss removes it from the appointment.</summary>
    public class Reminder {
        public Reminder(Appointment appointment) { Appointment = appointment; TimeBeforeStart = TimeSpan.FromMinutes(15); CustomFields = new Native.CustomFieldCollection(); }
        public Appointment Appointment { get; private set; }
        public TimeSpan TimeBeforeStart { get; set; }
        public DateTime AlertTime { get { return Appointment.Start - TimeBeforeStart; } }
        public Native.CustomFieldCollection CustomFields { get; set; }
        public void Dismiss() { if(Appointment.Reminder == this) Appointment.Reminder = null; }
        public string Subject { get { return Appointment.Subject; } }
    }
    public class ReminderCancelEventArgs { }
    public class ReminderCollection : List<Reminder> { }
    /// <summary>A reminder that came due; a handler may mark it handled, or ignored.</summary>
    public class ReminderAlertNotification {
        public ReminderAlertNotification(Reminder reminder) { Reminder = reminder; }
        public bool Ignore { get; set; }
        public bool Handled { get; set; }
        public Reminder Reminder { get; private set; }
    }
    public class ReminderAlertNotificationCollection : List<ReminderAlertNotification> { }
    public class ReminderEventArgs : EventArgs {
        public ReminderEventArgs(ReminderAlertNotificationCollection alertNotifications) { AlertNotifications = alertNotifications; }
        public ReminderAlertNotificationCollection AlertNotifications { get; private set; }
    }
    public delegate void ReminderEventHandler(object sender, ReminderEventArgs e);
    public class ResourceBase {
        public static Resource Empty { get; } = new Resource { Caption = "(Any)" };
        public System.Drawing.Color Color { get; set; }
        public System.Drawing.Image Image { get; set; }
        public ResourceBase(object id, string caption) { }
        public ResourceBase(object id, string caption, object parentId) { }
        public ResourceBase() { }
    }
    public class ResourceBaseCollection : List<Resource> { }
    public enum ResourceNavigatorVisibility { Auto }
    /// <summary>A list of colour schemas, found by colour (or by position when there is none for it).</summary>
    public class SchedulerColorSchemaCollectionBase<T> : System.Collections.ObjectModel.Collection<T> {
        public virtual int Add(object value) { Add((T)value); return Count - 1; }
        protected override void InsertItem(int index, T item) { base.InsertItem(index, item); OnInsertComplete(index, item); }
        protected virtual void OnInsertComplete(int index, T value) { }
        public T GetSchema(int index) { return Count == 0 ? default(T) : this[index % Count]; }
        /// <summary>The schema at the position (cycling); the colour (ARGB) is for a derived list that keeps colour schemas.</summary>
        public virtual T GetSchema(int argb, int index) { return GetSchema(index); }
        /// <summary>Replaces the schemas with those of the source.</summary>
        public void Assign(SchedulerColorSchemaCollectionBase<T> source) {
            if(source == null || ReferenceEquals(source, this)) return;
            Clear();
            foreach(T schema in source) Add(schema);
        }
    }
    /// <summary>Converts times between the scheduler's operation time zone and the client's.</summary>
    public class TimeZoneHelper {
        public TimeZoneInfo ClientTimeZone { get; set; } = TimeZoneInfo.Local;
        public TimeZoneInfo OperationTimeZone { get; set; } = TimeZoneInfo.Local;
        public DateTime FromClientTime(DateTime time) { return TimeZoneInfo.ConvertTime(DateTime.SpecifyKind(time, DateTimeKind.Unspecified), ClientTimeZone, OperationTimeZone); }
        public DateTime ToClientTime(DateTime time) { return TimeZoneInfo.ConvertTime(DateTime.SpecifyKind(time, DateTimeKind.Unspecified), OperationTimeZone, ClientTimeZone); }
        public DateTime FromOperationTime(DateTime time, string timeZoneId) { return TimeZoneInfo.ConvertTime(DateTime.SpecifyKind(time, DateTimeKind.Unspecified), OperationTimeZone, TimeZoneInfo.FindSystemTimeZoneById(timeZoneId)); }
        /// <summary>The interval in the client's time; the time zone id names the zone the interval is kept in.</summary>
        public TimeInterval ToClientTime(TimeInterval interval, string timeZoneId, bool allDay) {
            TimeZoneInfo from = string.IsNullOrEmpty(timeZoneId) ? OperationTimeZone : TimeZoneInfo.FindSystemTimeZoneById(timeZoneId);
            DateTime start = TimeZoneInfo.ConvertTime(DateTime.SpecifyKind(interval.Start, DateTimeKind.Unspecified), from, ClientTimeZone);
            return new TimeInterval(start, start + interval.Duration);
        }
    }
    public enum WeekOfMonth { None = 0, First = 1, Second = 2, Third = 3, Fourth = 4, Last = 5 }
}

namespace DevExpress.XtraScheduler {
    public partial class Appointment { }
    public class AppointmentBaseCollection : List<Appointment> { }
    public enum RecurrentAppointmentAction { Cancel = 0, Series = 1, Occurrence = 2 }
}

namespace DevExpress.XtraScheduler.Native {
    /// <summary>Which parts of the scheduler's state changed.</summary>
    public class SchedulerControlStateChangedEventArgs : EventArgs {
        public SchedulerControlStateChangedEventArgs(string change) { Change = change; }
        public string Change { get; private set; }
    }
    public enum AgendaDayHeaderOrientation { Auto, Horizontal, Vertical }
    /// <summary>Reads an appointment's original occurrence end for the data source.</summary>
    public class AppointmentOriginalOccurrenceEndMapping : MappingBase {
        public AppointmentOriginalOccurrenceEndMapping(DateTimeSavingMode dateTimeSavingMode) { Name = "OriginalOccurrenceEnd"; SavingMode = dateTimeSavingMode; }
        public DateTimeSavingMode SavingMode { get; private set; }
        protected virtual object GetDateTimeValue(Appointment apt) { return apt.OriginalOccurrenceEnd; }
        public override object GetValue(Appointment apt) { return GetDateTimeValue(apt); }
        protected TResult GetValueViaConverter<TValue, TResult>(TValue value, Appointment apt, Func<TValue, TResult> convert) { return convert(value); }
        protected DateTime GetDateValue(DateTime value, TimeZoneEngine engine, string timeZoneId) { return engine == null ? value : engine.FromOperationTime(value, timeZoneId); }
        protected string CalculateTimeZoneId(Appointment apt) { return apt.TimeZoneId; }
    }
    public enum AutoHeightMode { None }
    /// <summary>The custom fields of an object, by name.</summary>
    public class CustomField {
        public CustomField(string name, object value) { Name = name; Value = value; }
        public string Name { get; private set; }
        public object Value { get; set; }
    }
    public class CustomFieldCollection {
        public List<CustomField> Fields { get; } = new List<CustomField>();
        public object this[string name] {
            get { CustomField field = Fields.Find(f => f.Name == name); return field == null ? null : field.Value; }
            set { CustomField field = Fields.Find(f => f.Name == name); if(field == null) Fields.Add(new CustomField(name, value)); else field.Value = value; }
        }
    }
    public enum DateTimeSavingMode { Appointment, Storage }
    public enum HeaderImageSizeMode { Normal, Stretch, ZoomImage }
    public class InnerAgendaView : InnerSchedulerViewBase {
        public int DayCount { get; set; }
    }
    /// <summary>The scheduler core's side of a view: its type, name and whether it can be chosen.</summary>
    public class InnerSchedulerViewBase {
        public SchedulerViewType Type { get; set; }
        public string DisplayName { get; set; }
        public bool Enabled { get; set; } = true;
    }
    /// <summary>A scheduler object's property bound to a data field (Member).</summary>
    public class MappingBase {
        public virtual string Name { get; set; }
        public string Member { get; set; }
        public bool CommitToDataSource { get; set; } = true;
        public virtual object GetValue(Appointment apt) { return null; }
    }
    public class MappingCollection : List<MappingBase> {
        public MappingBase this[string name] { get { return Find(m => m.Name == name); } }
    }
    public enum NavigationButtonVisibility { Auto, Always, Never }
    /// <summary>Raises alerts for reminders that are due (when enabled).</summary>
    public class ReminderEngine {
        public ReminderEngine(TimeZoneEngine tze) { TimeZoneEngine = tze; }
        public ReminderEngine() : this(new TimeZoneEngine()) { }
        public TimeZoneEngine TimeZoneEngine { get; private set; }
        public virtual bool Enabled { get; set; } = true;
        /// <summary>A notification for each reminder given.</summary>
        public void FillAlertNotifications(ReminderAlertNotificationCollection notifications, IEnumerable<Reminder> reminders) {
            foreach(Reminder reminder in reminders) notifications.Add(new ReminderAlertNotification(reminder));
        }
    }
    public class ResourceIdMapping : MappingBase {
        public ResourceIdMapping() { Name = "Id"; }
    }
    public delegate void SchedulerControlStateChangedEventHandler(object sender, SchedulerControlStateChangedEventArgs e);
    public class SchedulerDataController { }
    public enum SchedulerFormAction { }
    public class TimeIndicatorDisplayOptionsBase { }
    /// <summary>Time zone conversions of the stored times (kept in the local zone).</summary>
    public class TimeZoneEngine {
        public TimeZoneInfo OperationTimeZone { get; set; } = TimeZoneInfo.Local;
        public DateTime FromOperationTime(DateTime time, string timeZoneId) {
            TimeZoneInfo target = string.IsNullOrEmpty(timeZoneId) ? TimeZoneInfo.Local : TimeZoneInfo.FindSystemTimeZoneById(timeZoneId);
            return TimeZoneInfo.ConvertTime(DateTime.SpecifyKind(time, DateTimeKind.Unspecified), OperationTimeZone, target);
        }
    }
    /// <summary>The working days of the week and the holidays.</summary>
    public class WorkDaysCollection {
        public WeekDays WeekDays { get; set; } = WeekDays.WorkDays;
        public WeekDays GetWeekDays() { return WeekDays; }
        public WorkDaysCalculator Calculator { get; } = new WorkDaysCalculator();
    }
    public class WorkDaysCalculator {
        public Dictionary<DateTime, string> Holidays { get; } = new Dictionary<DateTime, string>();
    }
}

namespace DevExpress.Services.Internal {
    /// <summary>The services that a host registered, by type.</summary>
    public class ServiceManager {
        readonly Dictionary<Type, object> services = new Dictionary<Type, object>();
        public void AddService(Type serviceType, object service) { services[serviceType] = service; }
        public void RemoveService(Type serviceType) { services.Remove(serviceType); }
        public object GetService(Type serviceType) { object service; return services.TryGetValue(serviceType, out service) ? service : null; }
    }
}

namespace DevExpress.XtraScheduler.Data {
}

namespace DevExpress.XtraScheduler.Drawing {
    public interface ITimeCell {
        Resource Resource { get; set; }
        TimeInterval Interval { get; set; }
    }
}

namespace DevExpress.XtraScheduler.Commands {
    public class SchedulerCommand {
        public string ImageName { get; set; }
    }
}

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
    }
    public delegate void PersistentObjectCancelEventHandler(object sender, PersistentObjectCancelEventArgs e);
    public delegate void PersistentObjectsEventHandler(object sender, PersistentObjectsEventArgs e);
    public enum RecurrenceRange { EndByDate, NoEndDate, OccurrenceCount }
    public enum RecurrenceType { Daily, Monthly, Weekly, Yearly }
    public class Reminder {
        public object Appointment { get; set; }
        public object TimeBeforeStart { get; set; }
        public object AlertTime { get; set; }
        public Native.CustomFieldCollection CustomFields { get; set; }
        public void Dismiss() { }
        public object Subject { get; set; }
    }
    public class ReminderCancelEventArgs { }
    public class ReminderCollection {
        public void AddRange(object arg0) { }
        public void ForEach(object processReminder) { }
        public void Add(object arg0) { }
        public void Clear() { }
        public int Count { get; set; }
    }
    public class ReminderEventArgs {
        public object AlertNotifications { get; set; }
    }
    public delegate void ReminderEventHandler(object sender, ReminderEventArgs e);
    public class ResourceBase {
        public static Resource Empty { get; set; }
        public System.Drawing.Color Color { get; set; }
        public System.Drawing.Image Image { get; set; }
        public ResourceBase(object id, string caption) { }
        public ResourceBase(object id, string caption, object parentId) { }
        public ResourceBase() { }
    }
    public class ResourceBaseCollection {
        public void Add(object resource) { }
    }
    public enum ResourceNavigatorVisibility { Auto }
    public class SchedulerColorSchemaCollectionBase<T> {
        public virtual int Add(object value) { return default(int); }
        protected virtual void OnInsertComplete(int index, T value) { }
    }
    public class TimeZoneHelper {
        public TimeZoneInfo ClientTimeZone { get; set; }
        public DateTime FromClientTime(DateTime start) { return default(DateTime); }
        public object OperationTimeZone { get; set; }
        public TimeInterval ToClientTime(object arg0, object id, bool arg2) { return default(TimeInterval); }
    }
    public enum WeekOfMonth { None = 0, First = 1, Second = 2, Third = 3, Fourth = 4, Last = 5 }
}

namespace DevExpress.XtraScheduler {
    public partial class Appointment { }
    public class AppointmentBaseCollection : List<Appointment> { }
    public enum RecurrentAppointmentAction { Occurrence, Series }
}

namespace DevExpress.XtraScheduler.Native {
    /// <summary>Which parts of the scheduler's state changed.</summary>
    public class SchedulerControlStateChangedEventArgs : EventArgs {
        public SchedulerControlStateChangedEventArgs(string change) { Change = change; }
        public string Change { get; private set; }
    }
    public enum AgendaDayHeaderOrientation { Auto, Horizontal, Vertical }
    public class AppointmentModificationControllerBase {
        protected virtual TimeZoneHelper SchedulerTimeZoneHelper { get; }
        protected virtual bool IsAppointmentTimeZoneAvailable { get; }
        protected virtual bool ResourceSharingEnabled { get; }
        protected virtual DayOfWeek FirstDayOfWeek { get; }
        public virtual void DeleteAppointment() { }
        public void Initialize(object storage, Appointment appointment) { }
        public bool IsNewAppointment { get; set; }
        public object SourceAppointment { get; set; }
    }
    public class AppointmentOriginalOccurrenceEndMapping {
        protected virtual object GetDateTimeValue(Appointment apt) { return default(object); }
        public object DateTime { get; set; }
        public AppointmentOriginalOccurrenceEndMapping(DateTimeSavingMode dateTimeSavingMode) { }
    }
    public class AppointmentResourcesMatchFilter {
        public object MatchAppointmentResourceIds(object apt) { return default(object); }
        public object TimeZoneHelper { get; set; }
        public ResourceBaseCollection Resources { get; set; }
        public object AppointmentExternalFilter { get; set; }
        public object ResourceSharing { get; set; }
        public object ShowOnlyResourceAppointments { get; set; }
    }
    public enum AutoHeightMode { None }
    public class CustomFieldCollection {
        public object Fields { get; set; }
    }
    public enum DateTimeSavingMode { }
    public enum HeaderImageSizeMode { }
    public interface IAppointmentStatus { }
    public class InnerAgendaView {
        public int DayCount { get; set; }
    }
    public class InnerSchedulerViewBase { }
    public class MappingBase {
        public bool CommitToDataSource { get; set; }
    }
    public class MappingCollection { }
    public enum NavigationButtonVisibility { }
    public class ReminderEngine {
        public virtual bool Enabled { get; set; }
        public ReminderEngine(TimeZoneEngine tze) { }
    }
    public class ResourceIdMapping {
        public virtual string Name { get; set; }
    }
    public delegate void SchedulerControlStateChangedEventHandler(object sender, SchedulerControlStateChangedEventArgs e);
    public class SchedulerDataController { }
    public enum SchedulerFormAction { }
    public class TimeIndicatorDisplayOptionsBase { }
    public class TimeZoneEngine { }
    public class WorkDaysCollection {
        public WeekDays GetWeekDays() { return default(WeekDays); }
        public object Calculator { get; set; }
    }
}

namespace DevExpress.Services.Internal {
    public class ServiceManager {
        public object GetService(Type serviceType) { return null; }
    }
}

namespace DevExpress.XtraScheduler.Data {
}

namespace DevExpress.XtraScheduler.Drawing {
    public interface ITimeCell {
        object Resource { get; set; }
        object Interval { get; set; }
    }
}

namespace DevExpress.XtraScheduler.Commands {
    public class SchedulerCommand {
        public object ImageName { get; set; }
    }
}

// Stand-in for the web scheduler's dialog view-model base, view-property contracts and mapping token base that fragment 004's classes derive from (written from those callers; compiled into 004).
using System;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler.Dialogs {
    /// <summary>The appointment edit form's view model: the edited copy's values, its recurrence part; Save writes them back.</summary>
    public abstract class AppointmentEditDialogViewModel<T> : DialogViewModel<T>, XtraScheduler.Native.IAppointmentEditDialogViewModel where T : AppointmentEditDialogViewModel<T> {
        public virtual bool IsValid { get; set; }
        public virtual string ErrorMessage { get; set; }
        public virtual string Subject { get; set; }
        public virtual string Location { get; set; }
        public virtual string Description { get; set; }
        public virtual bool IsAllDay { get; set; }
        public virtual DateTime StartTime { get; set; }
        public virtual DateTime EndTime { get; set; }
        public virtual object LabelKey { get; set; }
        public virtual object StatusKey { get; set; }
        public virtual List<object> ResourceIds { get; set; } = new List<object>();
        /// <summary>How long before the start the reminder comes (null: no reminder).</summary>
        public virtual TimeSpan? Reminder { get; set; }
        public virtual string TimeZoneId { get; set; }
        public virtual bool IsRecurring { get; set; }
        public virtual RecurrenceEditDialogViewModel RecurrenceViewModel { get; set; } = new RecurrenceEditDialogViewModel();
        /// <summary>Reads the edited appointment of the scheduler's form controller.</summary>
        public override void Load(ASPxScheduler control) {
            if(control.AppointmentFormController != null) Load(control.AppointmentFormController);
        }
        public virtual void Load(Internal.AppointmentFormController controller) {
            Appointment apt = controller.EditedAppointmentCopy;
            if(apt == null) return;
            DialogTitle = string.IsNullOrEmpty(apt.Subject) ? "Appointment" : apt.Subject;
            Subject = apt.Subject; Location = apt.Location; Description = apt.Description;
            IsAllDay = apt.AllDay; StartTime = apt.Start; EndTime = apt.End;
            LabelKey = apt.LabelKey; StatusKey = apt.StatusKey;
            ResourceIds = new List<object>(apt.ResourceIds);
            Reminder = apt.HasReminder ? (TimeSpan?)apt.Reminder.TimeBeforeStart : null;
            TimeZoneId = controller.TimeZoneId;
            IsRecurring = controller.EditedPattern != null;
            if(RecurrenceViewModel != null) RecurrenceViewModel.Load(controller);
        }
        /// <summary>The end must not come before the start.</summary>
        public virtual void Validate() {
            IsValid = EndTime >= StartTime;
            ErrorMessage = IsValid ? null : "The end must not come before the start.";
        }
        public virtual void Save(Internal.AppointmentFormController controller) {
            Appointment apt = controller.EditedAppointmentCopy;
            if(apt == null) return;
            apt.Subject = Subject; apt.Location = Location; apt.Description = Description;
            apt.AllDay = IsAllDay; apt.Start = StartTime; apt.End = EndTime;
            apt.LabelKey = LabelKey; apt.StatusKey = StatusKey;
            apt.ResourceIds.Clear(); if(ResourceIds != null) apt.ResourceIds.AddRange(ResourceIds);
            if(Reminder.HasValue) { if(!apt.HasReminder) apt.CreateReminder(); apt.Reminder.TimeBeforeStart = Reminder.Value; } else apt.Reminder = null;
            controller.TimeZoneId = TimeZoneId;
            if(IsRecurring && RecurrenceViewModel != null && controller.EditedPattern != null) RecurrenceViewModel.Save(controller.EditedPattern.RecurrenceInfo);
        }
    }
}

namespace DevExpress.XtraScheduler {
    public interface IReminderDialogViewModel : Web.IDialogViewModelBase {
        string ReminderId { get; set; }
    }
    /// <summary>The shared base of the views' property sets: it tells when a property changed.</summary>
    public class SchedulerViewPropertiesBase {
        public event Native.SchedulerControlStateChangedEventHandler Changed;
        protected internal void RaiseChanged(string change) {
            if(Changed != null) Changed(this, new Native.SchedulerControlStateChangedEventArgs(change));
        }
        protected internal void RaiseChanged(SchedulerControlChangeType change) { RaiseChanged(change.ToString()); }
        public event EventHandler<PropertyChangedEventArgs<object>> PropertyChanged;
        protected internal void RaisePropertyChanged<T>(string name, T oldValue, T newValue) {
            if(PropertyChanged != null) PropertyChanged(this, new PropertyChangedEventArgs<object>(name, oldValue, newValue));
        }
        bool enabled = true;
        /// <summary>Whether the view can be chosen.</summary>
        public bool Enabled {
            get { return enabled; }
            set { if(enabled == value) return; enabled = value; RaisePropertyChanged("Enabled", !value, value); RaiseChanged(SchedulerControlChangeType.Other); }
        }
    }
    public class PropertyChangedEventArgs<T> : EventArgs {
        public PropertyChangedEventArgs(string name, T oldValue, T newValue) { Name = name; OldValue = oldValue; NewValue = newValue; }
        public string Name { get; private set; }
        public T OldValue { get; private set; }
        public T NewValue { get; private set; }
    }
}

namespace DevExpress.XtraScheduler.Native {
    /// <summary>The base of the mapping token lists; a derived list adds the tokens it supports.</summary>
    public interface ISchedulerViewPropertiesBase {
        event SchedulerControlStateChangedEventHandler Changed;
    }
    public interface IDayViewProperties : ISchedulerViewPropertiesBase { }
    public interface IWorkWeekViewProperties : ISchedulerViewPropertiesBase { }
    public interface IFullWeekViewProperties : ISchedulerViewPropertiesBase { }
    public interface IWeekViewProperties : ISchedulerViewPropertiesBase { }
    public interface IMonthViewProperties : ISchedulerViewPropertiesBase { }
    public interface ITimelineViewProperties : ISchedulerViewPropertiesBase { }
    public interface IAgendaViewProperties : ISchedulerViewPropertiesBase { }
}

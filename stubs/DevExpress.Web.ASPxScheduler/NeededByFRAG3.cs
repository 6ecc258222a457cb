// Stand-in for the web scheduler's dialog view-model base, view-property contracts and mapping token base that fragment 004's classes derive from (written from those callers; compiled into 004).
using System;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;
using DevExpress.XtraScheduler;

namespace DevExpress.Web.ASPxScheduler {
    /// <summary>A dialog's view model: a title, and per field the choices offered and the conditions that show it.</summary>
    public abstract class DialogViewModelBase : IDialogViewModelBase {
        readonly Dictionary<string, List<KeyValuePair<string, object>>> dataItems = new Dictionary<string, List<KeyValuePair<string, object>>>();
        readonly Dictionary<string, KeyValuePair<string, object>> visibilityConditions = new Dictionary<string, KeyValuePair<string, object>>();
        readonly Dictionary<string, DialogViewModelBase> nestedViewModels = new Dictionary<string, DialogViewModelBase>();
        public string DialogTitle { get; set; }
        /// <summary>The choices of a field (text and value), in the order they were added; empty when it has none.</summary>
        public IList<KeyValuePair<string, object>> GetDataItems(string fieldName) {
            List<KeyValuePair<string, object>> items;
            return dataItems.TryGetValue(fieldName, out items) ? items : new List<KeyValuePair<string, object>>();
        }
        /// <summary>Whether the item is shown: an item with a condition is shown while the other field has the given value.</summary>
        public bool IsItemVisible(string itemName) {
            KeyValuePair<string, object> condition;
            if(!visibilityConditions.TryGetValue(itemName, out condition)) return true;
            var property = GetType().GetProperty(condition.Key);
            return property != null && Equals(property.GetValue(this, null), condition.Value);
        }
        public virtual void SetDialogElementStateConditions() { }
        protected static string MemberName(LambdaExpression expression) {
            Expression body = expression.Body;
            if(body is UnaryExpression) body = ((UnaryExpression)body).Operand;
            var member = body as MemberExpression;
            if(member == null) throw new ArgumentException("The expression must name a member of the view model.");
            return member.Member.Name;
        }
        protected void SetDataItems<TValue>(string fieldName, Action<AddDataItemMethod<TValue>> fill) {
            var items = new List<KeyValuePair<string, object>>();
            fill((text, value) => items.Add(new KeyValuePair<string, object>(text, value)));
            dataItems[fieldName] = items;
        }
        readonly Dictionary<string, Action<System.Web.UI.Control>> controlPreparers = new Dictionary<string, Action<System.Web.UI.Control>>();
        protected void SetControlPreparer(string fieldName, Action<System.Web.UI.Control> prepare) { controlPreparers[fieldName] = prepare; }
        /// <summary>Lets the view model set up the editor made for a field (when it asked to).</summary>
        public void PrepareControl(string fieldName, System.Web.UI.Control control) {
            Action<System.Web.UI.Control> prepare;
            if(control != null && controlPreparers.TryGetValue(fieldName, out prepare)) prepare(control);
        }
        protected void SetVisibilityCondition(string itemName, string fieldName, object value) {
            visibilityConditions[itemName] = new KeyValuePair<string, object>(fieldName, value);
        }
        protected TNested GetNestedViewModel<TNested>(string name) where TNested : DialogViewModelBase, new() {
            DialogViewModelBase result;
            if(!nestedViewModels.TryGetValue(name, out result)) nestedViewModels[name] = result = new TNested();
            return (TNested)result;
        }
    }
    /// <summary>The typed view model: fields are named by expressions on T.</summary>
    public abstract class DialogViewModelBase<T> : DialogViewModelBase where T : DialogViewModelBase {
        protected void SetDataItemsFor<TValue>(Expression<Func<T, TValue>> field, Action<AddDataItemMethod<TValue>> fill) {
            SetDataItems(MemberName(field), fill);
        }
        /// <summary>Asks that the editor made for the field (of the given kind) be set up by the action.</summary>
        protected void PrepareControlFor<TValue, TControl>(Expression<Func<T, TValue>> field, Action<TControl> prepare) where TControl : System.Web.UI.Control {
            SetControlPreparer(MemberName(field), control => { TControl typed = control as TControl; if(typed != null) prepare(typed); });
        }
        protected void SetItemVisibilityCondition<TItem, TValue>(Expression<Func<T, TItem>> item, Expression<Func<T, TValue>> field, TValue value) {
            SetVisibilityCondition(MemberName(item), MemberName(field), value);
        }
        /// <summary>The nested view model behind a property, made once on first use.</summary>
        protected TNested GetNestedViewModel<TNested>(Expression<Func<TNested>> property) where TNested : DialogViewModelBase, new() {
            return GetNestedViewModel<TNested>(MemberName(property));
        }
    }
}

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
    public delegate void AddDataItemMethod<T>(string text, T value);
    public interface IReminderDialogViewModel : Web.ASPxScheduler.IDialogViewModelBase {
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

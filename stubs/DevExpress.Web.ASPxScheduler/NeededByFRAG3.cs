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
    /// <summary>The appointment edit form's view model; the fragment closes it over itself.</summary>
    public abstract class AppointmentEditDialogViewModel<T> : DialogViewModel<T>, XtraScheduler.Native.IAppointmentEditDialogViewModel where T : AppointmentEditDialogViewModel<T> {
        public virtual bool IsValid { get; set; }
        public virtual string ErrorMessage { get; set; }
        public virtual string Subject { get; set; }
        public virtual DateTime StartDate { get; set; }
        public virtual DateTime EndDate { get; set; }
        /// <summary>Reads the edited appointment of the scheduler's form controller.</summary>
        public override void Load(ASPxScheduler control) {
            var controller = control.AppointmentFormController;
            DialogTitle = controller != null && controller.EditedAppointmentCopy != null ? controller.EditedAppointmentCopy.Subject : DialogTitle;
            if(controller == null || controller.EditedAppointmentCopy == null) return;
            Subject = controller.EditedAppointmentCopy.Subject;
            StartDate = controller.EditedAppointmentCopy.Start;
            EndDate = controller.EditedAppointmentCopy.End;
        }
        /// <summary>The end must not come before the start.</summary>
        public virtual void Validate() {
            IsValid = EndDate >= StartDate;
            ErrorMessage = IsValid ? null : "The end must not come before the start.";
        }
        public virtual void Save(Internal.AppointmentFormController controller) {
            var appointment = controller.EditedAppointmentCopy;
            if(appointment == null) return;
            appointment.Subject = Subject;
            appointment.Start = StartDate;
            appointment.End = EndDate;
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
    }
}

namespace DevExpress.XtraScheduler.Native {
    /// <summary>The base of the mapping token lists; a derived list adds the tokens it supports.</summary>
    public class AppointmentMappingsTokenInfos {
        protected internal virtual void AddPercentCompleteTokenInfoDictionary() { }
    }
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

// Stand-in for the outside MVVM library's commands and view-model base (DevExpress.Mvvm): delegate commands that run the caller's
// actions, and a bindable base that notifies property changes.
using System;
using System.Windows.Input;

namespace DevExpress.Mvvm {
    public interface ICommand<T> : ICommand {
        void Execute(T param);
        bool CanExecute(T param);
    }

    public interface IDelegateCommand : ICommand {
        void RaiseCanExecuteChanged();
    }

    public abstract class DelegateCommandBase<T> : ICommand<T>, IDelegateCommand {
        readonly Action<T> execute;
        readonly Func<T, bool> canExecute;
        protected DelegateCommandBase(Action<T> execute, Func<T, bool> canExecute) {
            if(execute == null) throw new ArgumentNullException("execute");
            this.execute = execute;
            this.canExecute = canExecute;
        }
        /// <summary>
        /// Unlike the library's WPF DelegateCommand, which by default also hooks
        /// CommandManager.RequerySuggested, this stub's event fires only when
        /// RaiseCanExecuteChanged is called, so bound buttons re-query CanExecute only on that
        /// call.
        /// </summary>
        public event EventHandler CanExecuteChanged;
        public void RaiseCanExecuteChanged() {
            EventHandler handler = CanExecuteChanged;
            if(handler != null) handler(this, EventArgs.Empty);
        }
        public bool CanExecute(T param) { return canExecute == null || canExecute(param); }
        public void Execute(T param) {
            if(CanExecute(param)) execute(param);
        }
        static T Convert(object parameter) {
            if(parameter == null) return default(T);
            if(parameter is T) return (T)parameter;
            Type target = Nullable.GetUnderlyingType(typeof(T)) ?? typeof(T);
            if(target.IsEnum) return (T)Enum.Parse(target, parameter.ToString());
            return (T)System.Convert.ChangeType(parameter, target, System.Globalization.CultureInfo.InvariantCulture);
        }
        bool ICommand.CanExecute(object parameter) { return CanExecute(Convert(parameter)); }
        void ICommand.Execute(object parameter) { Execute(Convert(parameter)); }
    }

    public class DelegateCommand<T> : DelegateCommandBase<T> {
        public DelegateCommand(Action<T> executeMethod) : base(executeMethod, null) { }
        public DelegateCommand(Action<T> executeMethod, Func<T, bool> canExecuteMethod) : base(executeMethod, canExecuteMethod) { }
    }

    public class DelegateCommand : DelegateCommandBase<object> {
        public DelegateCommand(Action executeMethod) : this(executeMethod, null) { }
        public DelegateCommand(Action executeMethod, Func<bool> canExecuteMethod)
            : base(x => executeMethod(), canExecuteMethod == null ? (Func<object, bool>)null : x => canExecuteMethod()) {
            if(executeMethod == null) throw new ArgumentNullException("executeMethod");
        }
        public void Execute() { Execute(null); }
        public bool CanExecute() { return CanExecute(null); }
    }
}

namespace DevExpress.Mvvm {
    /// <summary>A view-model base that stores its property values by name and raises PropertyChanged when one changes.</summary>
    public abstract class BindableBase : System.ComponentModel.INotifyPropertyChanged {
        readonly System.Collections.Generic.Dictionary<string, object> propertyBag = new System.Collections.Generic.Dictionary<string, object>();
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;
        protected T GetProperty<T>(System.Linq.Expressions.Expression<Func<T>> expression) { return GetValue<T>(GetPropertyName(expression)); }
        protected bool SetProperty<T>(System.Linq.Expressions.Expression<Func<T>> expression, T value) { return SetValue(value, GetPropertyName(expression)); }
        protected T GetValue<T>([System.Runtime.CompilerServices.CallerMemberName] string propertyName = null) {
            object value;
            return propertyBag.TryGetValue(propertyName, out value) ? (T)value : default(T);
        }
        protected bool SetValue<T>(T value, [System.Runtime.CompilerServices.CallerMemberName] string propertyName = null) {
            if(System.Collections.Generic.EqualityComparer<T>.Default.Equals(GetValue<T>(propertyName), value)) return false;
            propertyBag[propertyName] = value;
            RaisePropertyChanged(propertyName);
            return true;
        }
        protected bool SetProperty<T>(ref T storage, T value, string propertyName) {
            if(System.Collections.Generic.EqualityComparer<T>.Default.Equals(storage, value)) return false;
            storage = value;
            RaisePropertyChanged(propertyName);
            return true;
        }
        protected void RaisePropertyChanged(string propertyName) {
            System.ComponentModel.PropertyChangedEventHandler handler = PropertyChanged;
            if(handler != null) handler(this, new System.ComponentModel.PropertyChangedEventArgs(propertyName));
        }
        protected void RaisePropertyChanged<T>(System.Linq.Expressions.Expression<Func<T>> expression) { RaisePropertyChanged(GetPropertyName(expression)); }
        protected void RaisePropertiesChanged(params string[] propertyNames) {
            foreach(string name in propertyNames) RaisePropertyChanged(name);
        }
        public static string GetPropertyName<T>(System.Linq.Expressions.Expression<Func<T>> expression) {
            System.Linq.Expressions.MemberExpression member = expression.Body as System.Linq.Expressions.MemberExpression;
            if(member == null) throw new ArgumentException("The expression must name a property", "expression");
            return member.Member.Name;
        }
    }
}

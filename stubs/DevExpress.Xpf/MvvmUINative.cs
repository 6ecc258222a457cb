// Stand-in for the outside MVVM library's native helpers (DevExpress.Mvvm.UI.Native): the dependency-property registration helper,
// which registers the properties named by the caller's lambdas on the owner type and hands each one back, and a re-entrance locker.
using System;
using System.Linq.Expressions;
using Expression = System.Linq.Expressions.Expression;
using System.Reflection;
using System.Windows;

namespace DevExpress.Mvvm.UI.Native {
    public class DependencyPropertyRegistrator<T> where T : DependencyObject {
        DependencyProperty lastProperty;
        DependencyPropertyRegistrator() { }
        public static DependencyPropertyRegistrator<T> New() { return new DependencyPropertyRegistrator<T>(); }
        public static implicit operator DependencyProperty(DependencyPropertyRegistrator<T> registrator) { return registrator.lastProperty; }

        internal static string GetPropertyName(LambdaExpression expression) {
            Expression body = expression.Body;
            if(body is UnaryExpression) body = ((UnaryExpression)body).Operand;
            MemberExpression member = body as MemberExpression;
            if(member != null) return member.Member.Name;
            MethodCallExpression call = body as MethodCallExpression;
            if(call != null) {
                string name = call.Method.Name;
                return name.StartsWith("Get", StringComparison.Ordinal) ? name.Substring(3) : name;
            }
            throw new ArgumentException("The expression must name a property or a Get method", "expression");
        }
        static PropertyChangedCallback ToCallback(Action<T, DependencyPropertyChangedEventArgs> changed) {
            if(changed == null) return null;
            return (d, e) => changed((T)d, e);
        }
        static PropertyChangedCallback ToCallback<TProperty>(Action<T, TProperty, TProperty> changed) {
            if(changed == null) return null;
            return (d, e) => changed((T)d, (TProperty)e.OldValue, (TProperty)e.NewValue);
        }
        static PropertyMetadata Metadata(object defaultValue, PropertyChangedCallback changed, FrameworkPropertyMetadataOptions options) {
            return new FrameworkPropertyMetadata(defaultValue, options, changed);
        }
        DependencyPropertyRegistrator<T> Done(DependencyProperty property) {
            lastProperty = property;
            return this;
        }

        public DependencyPropertyRegistrator<T> Register<TProperty>(Expression<Func<T, TProperty>> property, out DependencyProperty propertyField, TProperty defaultValue = default(TProperty), FrameworkPropertyMetadataOptions frameworkOptions = FrameworkPropertyMetadataOptions.None) {
            propertyField = DependencyProperty.Register(GetPropertyName(property), typeof(TProperty), typeof(T), Metadata(defaultValue, null, frameworkOptions));
            return Done(propertyField);
        }
        public DependencyPropertyRegistrator<T> Register<TProperty>(Expression<Func<T, TProperty>> property, out DependencyProperty propertyField, TProperty defaultValue, Action<T, DependencyPropertyChangedEventArgs> changedCallback, FrameworkPropertyMetadataOptions frameworkOptions = FrameworkPropertyMetadataOptions.None) {
            propertyField = DependencyProperty.Register(GetPropertyName(property), typeof(TProperty), typeof(T), Metadata(defaultValue, ToCallback(changedCallback), frameworkOptions));
            return Done(propertyField);
        }
        public DependencyPropertyRegistrator<T> Register<TProperty>(Expression<Func<T, TProperty>> property, out DependencyProperty propertyField, TProperty defaultValue, Action<T, TProperty, TProperty> changedCallback, FrameworkPropertyMetadataOptions frameworkOptions = FrameworkPropertyMetadataOptions.None) {
            propertyField = DependencyProperty.Register(GetPropertyName(property), typeof(TProperty), typeof(T), Metadata(defaultValue, ToCallback(changedCallback), frameworkOptions));
            return Done(propertyField);
        }
        public DependencyPropertyRegistrator<T> RegisterReadOnly<TProperty>(Expression<Func<T, TProperty>> property, out DependencyPropertyKey propertyFieldKey, out DependencyProperty propertyField, TProperty defaultValue, FrameworkPropertyMetadataOptions frameworkOptions = FrameworkPropertyMetadataOptions.None) {
            propertyFieldKey = DependencyProperty.RegisterReadOnly(GetPropertyName(property), typeof(TProperty), typeof(T), Metadata(defaultValue, null, frameworkOptions));
            propertyField = propertyFieldKey.DependencyProperty;
            return Done(propertyField);
        }
        public DependencyPropertyRegistrator<T> RegisterReadOnly<TProperty>(Expression<Func<T, TProperty>> property, out DependencyPropertyKey propertyFieldKey, out DependencyProperty propertyField, TProperty defaultValue, Action<T, DependencyPropertyChangedEventArgs> changedCallback, FrameworkPropertyMetadataOptions frameworkOptions = FrameworkPropertyMetadataOptions.None) {
            propertyFieldKey = DependencyProperty.RegisterReadOnly(GetPropertyName(property), typeof(TProperty), typeof(T), Metadata(defaultValue, ToCallback(changedCallback), frameworkOptions));
            propertyField = propertyFieldKey.DependencyProperty;
            return Done(propertyField);
        }
        public DependencyPropertyRegistrator<T> RegisterReadOnly<TProperty>(Expression<Func<T, TProperty>> property, out DependencyPropertyKey propertyFieldKey, out DependencyProperty propertyField, TProperty defaultValue, Action<T, TProperty, TProperty> changedCallback, Func<T, TProperty, TProperty> coerceCallback = null, FrameworkPropertyMetadataOptions frameworkOptions = FrameworkPropertyMetadataOptions.None) {
            FrameworkPropertyMetadata metadata = new FrameworkPropertyMetadata(defaultValue, frameworkOptions, ToCallback(changedCallback));
            if(coerceCallback != null) metadata.CoerceValueCallback = (d, value) => coerceCallback((T)d, (TProperty)value);
            propertyFieldKey = DependencyProperty.RegisterReadOnly(GetPropertyName(property), typeof(TProperty), typeof(T), metadata);
            propertyField = propertyFieldKey.DependencyProperty;
            return Done(propertyField);
        }
        public DependencyPropertyRegistrator<T> RegisterAttached<TOwner, TProperty>(Expression<Func<TOwner, TProperty>> getMethod, out DependencyProperty propertyField, TProperty defaultValue, FrameworkPropertyMetadataOptions frameworkOptions = FrameworkPropertyMetadataOptions.None) where TOwner : DependencyObject {
            propertyField = DependencyProperty.RegisterAttached(GetPropertyName(getMethod), typeof(TProperty), typeof(T), Metadata(defaultValue, null, frameworkOptions));
            return Done(propertyField);
        }
        public DependencyPropertyRegistrator<T> RegisterAttached<TOwner, TProperty>(Expression<Func<TOwner, TProperty>> getMethod, out DependencyProperty propertyField, TProperty defaultValue, Action<TOwner, DependencyPropertyChangedEventArgs> changedCallback, FrameworkPropertyMetadataOptions frameworkOptions = FrameworkPropertyMetadataOptions.None) where TOwner : DependencyObject {
            PropertyChangedCallback callback = changedCallback == null ? null : new PropertyChangedCallback((d, e) => changedCallback((TOwner)d, e));
            propertyField = DependencyProperty.RegisterAttached(GetPropertyName(getMethod), typeof(TProperty), typeof(T), Metadata(defaultValue, callback, frameworkOptions));
            return Done(propertyField);
        }
        /// <summary>Adds a change callback for the owner type to an existing property; the default value stays the property's own.</summary>
        public DependencyPropertyRegistrator<T> OverrideMetadata<TProperty>(DependencyProperty property, Action<T, TProperty, TProperty> changedCallback) {
            property.OverrideMetadata(typeof(T), new FrameworkPropertyMetadata(ToCallback(changedCallback)));
            return this;
        }
        public DependencyPropertyRegistrator<T> OverrideMetadata(DependencyProperty property, Action<T, DependencyPropertyChangedEventArgs> changedCallback, Func<T, object, object> coerceCallback) {
            CoerceValueCallback coerce = coerceCallback == null ? null : new CoerceValueCallback((d, value) => coerceCallback((T)d, value));
            property.OverrideMetadata(typeof(T), new FrameworkPropertyMetadata(ToCallback(changedCallback), coerce));
            return this;
        }
        /// <summary>Gives the owner type its own default value of an existing property.</summary>
        public DependencyPropertyRegistrator<T> OverrideMetadata(DependencyProperty property, object defaultValue) {
            property.OverrideMetadata(typeof(T), new FrameworkPropertyMetadata(defaultValue));
            return this;
        }
        public DependencyPropertyRegistrator<T> OverrideDefaultStyleKey() {
            // The style-key property is protected on FrameworkElement, so it is read once through reflection.
            FieldInfo field = typeof(FrameworkElement).GetField("DefaultStyleKeyProperty", BindingFlags.Static | BindingFlags.NonPublic | BindingFlags.Public | BindingFlags.FlattenHierarchy);
            if(field != null && typeof(FrameworkElement).IsAssignableFrom(typeof(T)))
                ((DependencyProperty)field.GetValue(null)).OverrideMetadata(typeof(T), new FrameworkPropertyMetadata(typeof(T)));
            return this;
        }
    }
}

namespace DevExpress.Xpf.Core {
    /// <summary>A re-entrance guard: an action runs locked, and code that must not re-enter checks the lock.</summary>
    public class Locker {
        int lockCount;
        public bool IsLocked { get { return lockCount > 0; } }
        public static implicit operator bool(Locker locker) { return locker.IsLocked; }
        public Locker Lock() { lockCount++; return this; }
        public void Unlock() { if(lockCount > 0) lockCount--; }
        public void DoLockedAction(Action action) {
            Lock();
            try { action(); } finally { Unlock(); }
        }
        public void DoLockedActionIfNotLocked(Action action) {
            if(!IsLocked) DoLockedAction(action);
        }
        public void DoIfNotLocked(Action action) {
            if(!IsLocked) action();
        }
    }

}

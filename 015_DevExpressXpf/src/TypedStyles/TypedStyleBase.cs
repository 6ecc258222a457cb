/*
 * Acts as a Style whose typed property accessors in subclasses become Setter entries instead of
 * stored fields. Writes append setters, and reads scan the setters from newest to oldest. A plain
 * value and a binding or dynamic-resource source for the same property are stored as separate
 * setters and read back separately. TargetName is stamped onto property setters. Styles placed in
 * MergedStyles, the XAML content, have their setters and triggers copied into this style.
 */
using System;
using System.ComponentModel;
using DevExpress.Xpf.Core;
using System.Windows;
using System.Linq;
using DevExpress.Xpf.Editors.Validation;
using System.Windows.Markup;
using System.Windows.Data;
using System.Windows.Controls;
using System.Windows.Media.Animation;
using System.Windows.Controls.Primitives;
using System.Windows.Threading;
using DevExpress.Xpf.Bars;
using DevExpress.Data;
using DevExpress.XtraReports.Native;
using DevExpress.Xpf.LayoutControl;
using DevExpress.Xpf.Docking;
using DevExpress.Xpf.Layout.Native;
using System.Windows.Resources;
using DevExpress.Xpf.Core.Serialization;
using DevExpress.Xpf.Core.WPFCompatibility;
using DevExpress.Xpf.Grid.Native;
using DevExpress.Mvvm.UI.Interactivity;

namespace DevExpress.Xpf.TypedStyles {
    [ContentProperty("MergedStyles")]
    public abstract class TypedStyleBase : Style, DevExpress.Xpf.Core.Native.ITypedStyle {

        /// <summary>
        /// Cached after the first read, so the property-descriptor lookup runs once per process.
        /// </summary>
        static bool? isInDesignMode;
        internal static bool InDesignMode {
            get {
                if(!isInDesignMode.HasValue) {
                    DependencyPropertyDescriptor dp = DependencyPropertyDescriptor.FromProperty(DesignerProperties.IsInDesignModeProperty, typeof(FrameworkElement));
                    isInDesignMode = (bool)dp.Metadata.DefaultValue;
                }
                return isInDesignMode.Value;
            }
        }
        /// <summary>
        /// GetTargetType is virtual and runs inside the base constructor, before a subclass
        /// constructor body, so overrides must not rely on subclass instance state.
        /// </summary>
        public TypedStyleBase() {
            Type targetType = GetTargetType();
            if(targetType != null) TargetType = targetType;
            // The callback merges a given style into this one by copying its setters and appending
            // each of its triggers.
            MergedStyles = new StyleCollection((style) => {
                TypedTriggerBaseExtension.AddSetters(Setters, style, true);
                foreach(var item in style.Triggers)
                    Triggers.Add(item);
            });
        }
        string targetName;
        public string TargetName {
            get { return targetName; }
            // Existing setters are restamped, but an empty value leaves their old TargetName in
            // place, and EventSetters are skipped.
            set {
                targetName = value;
                foreach(Setter setter in this.Setters.OfType<Setter>())
                    SetTargetName(setter);
            }
        }
        public StyleCollection MergedStyles { get; private set; }
        protected virtual Type GetTargetType() { return null; }
        protected T GetValue<T>(DependencyProperty property, Type type) {
            // Taking the last match means later writes win: after SetValue(Width, 10) and
            // SetValue(Width, 20), this returns 20, though both setters remain. Sources are
            // excluded, and a value not of type T, such as a null for a value type, yields
            // default(T).
            var value = Setters.OfType<Setter>().Reverse().FirstOrDefault(x => x.Property == property && !(x.Value is MarkupExtension));
            object o = (value != null ? value.Value : property.GetMetadata(type).DefaultValue);
            if(!(o is T)) return default(T);
            return (T)o;
        }
        protected void SetValue(DependencyProperty property, object value) {
            AddSetter(property, value);
        }
        protected MarkupExtension GetSource_(DependencyProperty property) {
            // Counterpart to GetValue: returns only the newest binding or resource setter, or
            // null.
            var value = Setters.OfType<Setter>().Reverse().FirstOrDefault(x => x.Property == property && x.Value is MarkupExtension);
            if(value == null)
                return null;
            return value.Value as MarkupExtension;
        }
        protected void SetSource(DependencyProperty property, MarkupExtension value) {
            if(!(value is BindingBase) && !(value is DynamicResourceExtension)) throw new NotSupportedException("Only BindingBase ancestors and DynamicResourceExtension are allowed for *_Source properties.");
            AddSetter(property, value);
        }
        protected void AddHandler(RoutedEvent @event, Delegate handler) {
            Setters.Add(new EventSetter(@event, handler));
        }
        protected void RemoveHandler(RoutedEvent @event, Delegate handler) {
            // Always throws, because event setters added through AddHandler cannot be removed.
            throw new NotSupportedException("Events unsubscribing is not supported in typed styles.");
        }
        void AddSetter(DependencyProperty property, object value) {
            var setter = new Setter(property, value);
            SetTargetName(setter);
            Setters.Add(setter);
        }
        void SetTargetName(Setter setter) {
            if(!string.IsNullOrEmpty(TargetName))
                setter.TargetName = TargetName;
        }
        /// <summary>
        /// Hides the base property as internal so only this assembly can set it, as the constructor
        /// does.
        /// </summary>
        internal new Type TargetType {
            get { return base.TargetType; }
            set {
                base.TargetType = value;
            }
        }
    }
}

using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.TypedStyles {
    /// <summary>
    /// Root of the typed trigger family (missing from the fragment, written from its callers): each typed property set on the
    /// extension becomes a condition; the styles put inside it give the setters applied while all conditions hold.
    /// ProvideValue returns a Trigger for one condition and a MultiTrigger for several.
    /// </summary>
    [ContentProperty("Styles")]
    public abstract class TypedTriggerBaseExtension : MarkupExtension {
        readonly List<Condition> conditions = new List<Condition>();
        protected TypedTriggerBaseExtension() {
            Styles = new StyleCollection(style => AddSetters(setters, style, false));
        }
        readonly List<SetterBase> setters = new List<SetterBase>();
        public StyleCollection Styles { get; private set; }
        public string SourceName { get; set; }
        /// <summary>The value of the last condition on the property, or the metadata default when there is none.</summary>
        protected T GetValue<T>(DependencyProperty property, Type type) {
            var condition = conditions.LastOrDefault(x => x.Property == property);
            object o = condition != null ? condition.Value : property.GetMetadata(type).DefaultValue;
            if(!(o is T)) return default(T);
            return (T)o;
        }
        protected void SetValue(DependencyProperty property, object value) {
            conditions.RemoveAll(x => x.Property == property);
            conditions.Add(new Condition(property, value) { SourceName = SourceName });
        }
        public override object ProvideValue(IServiceProvider serviceProvider) {
            if(conditions.Count == 0) throw new InvalidOperationException("A typed trigger needs at least one condition.");
            if(conditions.Count == 1) {
                var trigger = new Trigger { Property = conditions[0].Property, Value = conditions[0].Value, SourceName = SourceName };
                foreach(var setter in setters) trigger.Setters.Add(setter);
                return trigger;
            }
            var multiTrigger = new MultiTrigger();
            foreach(var condition in conditions) multiTrigger.Conditions.Add(condition);
            foreach(var setter in setters) multiTrigger.Setters.Add(setter);
            return multiTrigger;
        }
        /// <summary>
        /// Copies the setters of a typed style into a setter list. Event setters are kept only where the target is a style
        /// (withEvents): triggers cannot hold them.
        /// </summary>
        public static void AddSetters(ICollection<SetterBase> target, TypedStyleBase style, bool withEvents) {
            foreach(SetterBase setter in style.Setters) {
                if(setter is EventSetter && !withEvents) continue;
                target.Add(setter);
            }
        }
    }
}

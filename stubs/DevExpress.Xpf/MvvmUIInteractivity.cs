// Stand-in for the outside MVVM library's behaviours (DevExpress.Mvvm.UI.Interactivity): a behaviour attaches to one object and
// keeps it as AssociatedObject until it is detached.
using System;
using System.Collections.ObjectModel;
using System.Windows;

namespace DevExpress.Mvvm.UI.Interactivity {
    public abstract class Behavior : Freezable {
        readonly Type associatedType;
        DependencyObject associatedObject;
        protected Behavior(Type associatedType) { this.associatedType = associatedType; }
        public DependencyObject AssociatedObject { get { return associatedObject; } }
        public bool IsAttached { get { return associatedObject != null; } }
        public void Attach(DependencyObject obj) {
            if(obj == associatedObject) return;
            if(associatedObject != null) throw new InvalidOperationException("The behavior is already attached to another object");
            if(obj != null && !associatedType.IsInstanceOfType(obj)) throw new InvalidOperationException("The behavior cannot be attached to " + obj.GetType().Name);
            associatedObject = obj;
            OnAttached();
        }
        public void Detach() {
            if(associatedObject == null) return;
            OnDetaching();
            associatedObject = null;
        }
        protected virtual void OnAttached() { }
        protected virtual void OnDetaching() { }
        protected override Freezable CreateInstanceCore() { return (Freezable)Activator.CreateInstance(GetType()); }
    }

    public abstract class Behavior<T> : Behavior where T : DependencyObject {
        protected Behavior() : base(typeof(T)) { }
        public new T AssociatedObject { get { return (T)base.AssociatedObject; } }
    }

    /// <summary>
    /// Derives from ObservableCollection in this stub, unlike the library, whose behaviour
    /// collection is a FreezableCollection; here it cannot be frozen or cloned as a freezable.
    /// </summary>
    public class BehaviorCollection : ObservableCollection<Behavior> { }

    /// <summary>Attaches behaviours to the element that holds them.</summary>
    public static partial class Interaction {
        static readonly DependencyProperty BehaviorsProperty = DependencyProperty.RegisterAttached("BehaviorsInternal", typeof(BehaviorCollection), typeof(Interaction), new PropertyMetadata(null));
        public static BehaviorCollection GetBehaviors(DependencyObject d) {
            BehaviorCollection behaviors = (BehaviorCollection)d.GetValue(BehaviorsProperty);
            if(behaviors == null) {
                behaviors = new BehaviorCollection();
                behaviors.CollectionChanged += (s, e) => {
                    if(e.OldItems != null) foreach(Behavior b in e.OldItems) b.Detach();
                    if(e.NewItems != null) foreach(Behavior b in e.NewItems) b.Attach(d);
                };
                d.SetValue(BehaviorsProperty, behaviors);
            }
            return behaviors;
        }
    }
}

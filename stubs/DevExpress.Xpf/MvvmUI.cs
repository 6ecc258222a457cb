// Stand-in for the outside MVVM library's UI layer (DevExpress.Mvvm.UI): visual-tree helpers, services attached to a control, and
// event-argument converters used by event-to-command bindings.
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Media;
using DevExpress.Mvvm.UI.Interactivity;

namespace DevExpress.Mvvm.UI {
    public static class LayoutTreeHelper {
        public static IEnumerable<DependencyObject> GetVisualChildren(DependencyObject parent) {
            int count = parent is Visual || parent is System.Windows.Media.Media3D.Visual3D ? VisualTreeHelper.GetChildrenCount(parent) : 0;
            for(int i = 0; i < count; i++) {
                DependencyObject child = VisualTreeHelper.GetChild(parent, i);
                yield return child;
                foreach(DependencyObject grandChild in GetVisualChildren(child)) yield return grandChild;
            }
        }
        public static IEnumerable<DependencyObject> GetVisualParents(this DependencyObject child, DependencyObject stopNode = null) {
            DependencyObject parent = child is Visual || child is System.Windows.Media.Media3D.Visual3D ? VisualTreeHelper.GetParent(child) : null;
            while(parent != null && parent != stopNode) {
                yield return parent;
                parent = VisualTreeHelper.GetParent(parent);
            }
        }
    }

    /// <summary>A service is a behaviour of a framework element that view models find by its interface.</summary>
    public abstract class ServiceBase : Behavior<FrameworkElement> {
        public static readonly DependencyProperty NameProperty = DependencyProperty.Register("Name", typeof(string), typeof(ServiceBase), new PropertyMetadata(null));
        public string Name { get { return (string)GetValue(NameProperty); } set { SetValue(NameProperty, value); } }
        public bool YieldToParent { get; set; }
    }

    public interface IEventArgsConverter {
        object Convert(object sender, object args);
    }

    /// <summary>Converts event arguments of one type; arguments of another type convert to null.</summary>
    public abstract class EventArgsConverterBase<TArgs> : IEventArgsConverter {
        public object Convert(object sender, object args) { return args is TArgs ? Convert(sender, (TArgs)args) : null; }
        protected abstract object Convert(object sender, TArgs args);
    }
}

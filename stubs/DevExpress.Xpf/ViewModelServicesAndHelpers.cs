// Stand-in for the MVVM layer's view-model base, services, parent links and POCO view-model source, and the WPF helpers (visual tree search, element bounds, keyboard state) that fragment 051 uses.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Linq.Expressions;
using System.Runtime.CompilerServices;
using System.Windows;
using System.Windows.Input;
using System.Windows.Media;

namespace DevExpress.Mvvm {
    /// <summary>Holds the services of a view model; a service not found here is looked up in the parent view model's container.</summary>
    public interface IServiceContainer {
        void RegisterService(object service);
        T GetService<T>() where T : class;
    }
    public interface ISupportServices {
        IServiceContainer ServiceContainer { get; }
    }
    public interface ISupportParentViewModel {
        object ParentViewModel { get; set; }
    }
    public partial class ServiceContainer : IServiceContainer {
        readonly List<object> services = new List<object>();
        readonly object owner;
        public ServiceContainer(object owner) { this.owner = owner; }
        public void RegisterService(object service) {
            if(service == null) throw new ArgumentNullException("service");
            services.Remove(service);
            services.Insert(0, service);
        }
        public void UnregisterService(object service) { services.Remove(service); }
        public T GetService<T>() where T : class {
            T result = services.OfType<T>().FirstOrDefault();
            if(result != null) return result;
            object parent = owner == null ? null : POCO.POCOViewModelExtensions.GetParentViewModel<object>(owner);
            return parent == null || ReferenceEquals(parent, owner) ? null : POCO.POCOViewModelExtensions.GetService<T>(parent);
        }
    }
    /// <summary>A view model that tells of property changes and keeps its services and parent.</summary>
    public class ViewModelBase : INotifyPropertyChanged, ISupportServices, ISupportParentViewModel {
        IServiceContainer serviceContainer;
        object parentViewModel;
        public event PropertyChangedEventHandler PropertyChanged;
        public IServiceContainer ServiceContainer { get { return serviceContainer ?? (serviceContainer = new ServiceContainer(this)); } }
        object ISupportParentViewModel.ParentViewModel {
            get { return parentViewModel; }
            set { if(parentViewModel != value) { parentViewModel = value; OnParentViewModelChanged(value); } }
        }
        protected virtual void OnParentViewModelChanged(object parentViewModel) { }
        protected void RaisePropertyChanged(string propertyName) {
            var handler = PropertyChanged;
            if(handler != null) handler(this, new PropertyChangedEventArgs(propertyName));
        }
        protected void RaisePropertiesChanged(params string[] propertyNames) { foreach(string name in propertyNames) RaisePropertyChanged(name); }
        protected T GetService<T>() where T : class { return ServiceContainer.GetService<T>(); }
    }
    /// <summary>Shows a save-file dialog and tells which file the user chose.</summary>
    public interface ISaveFileDialogService {
        string Filter { get; set; }
        string DefaultFileName { get; set; }
        bool ShowDialog();
        IFileInfo File { get; }
    }
    /// <summary>A file the user chose: its name and folder.</summary>
    public interface IFileInfo {
        string Name { get; }
        string DirectoryName { get; }
    }
    public static class FileInfoExtensions {
        public static string GetFullName(this IFileInfo file) { return System.IO.Path.Combine(file.DirectoryName ?? string.Empty, file.Name); }
    }
}

namespace DevExpress.Mvvm.POCO {
    /// <summary>Makes view models; here the object the expression builds is the view model itself.</summary>
    public static class ViewModelSource {
        public static T Create<T>(Func<T> constructor) where T : class {
            if(constructor == null) throw new ArgumentNullException("constructor");
            return constructor();
        }
        /// <summary>
        /// This returns a plain new T. DevExpress MVVM's ViewModelSource instead builds a runtime
        /// subclass of T that raises PropertyChanged for its virtual auto-properties, so a POCO
        /// view model made here raises no such notifications.
        /// </summary>
        public static T Create<T>() where T : class, new() { return new T(); }
    }
    /// <summary>The services and parent of any view model: its own when it keeps them, else kept here beside it.</summary>
    public static partial class POCOViewModelExtensions {
        sealed class Links : ISupportServices, ISupportParentViewModel {
            public Links(object owner) { ServiceContainer = new ServiceContainer(owner); }
            public IServiceContainer ServiceContainer { get; private set; }
            public object ParentViewModel { get; set; }
        }
        static readonly ConditionalWeakTable<object, Links> links = new ConditionalWeakTable<object, Links>();
        static Links LinksOf(object viewModel) { return links.GetValue(viewModel, o => new Links(o)); }
        static ISupportServices ServicesOf(object viewModel) { return viewModel as ISupportServices ?? LinksOf(viewModel); }
        static ISupportParentViewModel ParentOf(object viewModel) { return viewModel as ISupportParentViewModel ?? LinksOf(viewModel); }
        public static T GetService<T>(this object viewModel) where T : class {
            if(viewModel == null) throw new ArgumentNullException("viewModel");
            return ServicesOf(viewModel).ServiceContainer.GetService<T>();
        }
        public static T GetRequiredService<T>(this object viewModel) where T : class {
            T service = GetService<T>(viewModel);
            if(service == null) throw new InvalidOperationException(string.Format("The service {0} is not registered.", typeof(T).Name));
            return service;
        }
        public static T GetParentViewModel<T>(this object viewModel) where T : class {
            if(viewModel == null) throw new ArgumentNullException("viewModel");
            return ParentOf(viewModel).ParentViewModel as T;
        }
        public static void SetParentViewModel(this object viewModel, object parentViewModel) {
            if(viewModel == null) throw new ArgumentNullException("viewModel");
            ParentOf(viewModel).ParentViewModel = parentViewModel;
        }
    }
}

namespace DevExpress.Mvvm.UI {
    /// <summary>The save-file dialog of the desktop, as a service.</summary>
    public class SaveFileDialogService : ISaveFileDialogService {
        sealed class ChosenFile : IFileInfo {
            public ChosenFile(string path) { Name = System.IO.Path.GetFileName(path); DirectoryName = System.IO.Path.GetDirectoryName(path); }
            public string Name { get; private set; }
            public string DirectoryName { get; private set; }
        }
        public string Filter { get; set; }
        public string DefaultFileName { get; set; }
        public IFileInfo File { get; private set; }
        public bool ShowDialog() {
            var dialog = new Microsoft.Win32.SaveFileDialog { Filter = Filter ?? string.Empty, FileName = DefaultFileName ?? string.Empty };
            bool chosen = dialog.ShowDialog() == true;
            File = chosen ? new ChosenFile(dialog.FileName) : null;
            return chosen;
        }
    }
}

namespace DevExpress.PropertyGrid.Internal {
    /// <summary>Shows a property through another descriptor (given lazily), optionally read-only.</summary>
    [AttributeUsage(AttributeTargets.Property)]
    public class PropertyDescriptorWrapperAttribute : Attribute {
        public Func<PropertyDescriptor> BasePropertyDescriptor { get; set; }
        public bool IsReadOnly { get; set; }
        public PropertyDescriptor WrapPropertyDescriptor(string name) { return new WrappedPropertyDescriptor(name, this); }
        sealed class WrappedPropertyDescriptor : PropertyDescriptor {
            readonly PropertyDescriptorWrapperAttribute owner;
            public WrappedPropertyDescriptor(string name, PropertyDescriptorWrapperAttribute owner) : base(name, null) { this.owner = owner; }
            PropertyDescriptor Base { get { return owner.BasePropertyDescriptor(); } }
            public override Type ComponentType { get { return Base.ComponentType; } }
            public override bool IsReadOnly { get { return owner.IsReadOnly || Base.IsReadOnly; } }
            public override Type PropertyType { get { return Base.PropertyType; } }
            public override string DisplayName { get { return Base.DisplayName; } }
            public override AttributeCollection Attributes { get { return Base.Attributes; } }
            public override bool CanResetValue(object component) { return !IsReadOnly && Base.CanResetValue(component); }
            public override object GetValue(object component) { return Base.GetValue(component); }
            public override void ResetValue(object component) { Base.ResetValue(component); }
            public override void SetValue(object component, object value) {
                if(IsReadOnly) throw new InvalidOperationException(string.Format("The property '{0}' is read-only.", Name));
                Base.SetValue(component, value);
            }
            public override bool ShouldSerializeValue(object component) { return Base.ShouldSerializeValue(component); }
        }
    }
}

namespace DevExpress.Xpf.Core.Native {
    public static partial class LayoutHelper {
        /// <summary>The first element of the type in the visual tree under root (root included), breadth first; null when none.</summary>
        public static T FindElementByType<T>(DependencyObject root) where T : DependencyObject {
            if(root == null) return null;
            var queue = new Queue<DependencyObject>();
            queue.Enqueue(root);
            while(queue.Count > 0) {
                DependencyObject current = queue.Dequeue();
                if(current is T) return (T)current;
                int count = current is Visual || current is System.Windows.Media.Media3D.Visual3D ? VisualTreeHelper.GetChildrenCount(current) : 0;
                for(int i = 0; i < count; i++) queue.Enqueue(VisualTreeHelper.GetChild(current, i));
            }
            return null;
        }
    }
}

namespace DevExpress.Xpf.Editors.Flyout.Native {
    public static class TranslateHelper {
        /// <summary>The element's bounds in the coordinates of relativeTo.</summary>
        public static Rect TranslateBounds(UIElement relativeTo, FrameworkElement element) {
            var bounds = new Rect(0, 0, element.ActualWidth, element.ActualHeight);
            return ReferenceEquals(relativeTo, element) ? bounds : element.TransformToVisual(relativeTo).TransformBounds(bounds);
        }
    }
}

namespace DevExpress.Xpf.Utils {
    public static class KeyboardHelper {
        public static bool IsControlPressed { get { return (Keyboard.Modifiers & ModifierKeys.Control) != 0; } }
        public static bool IsShiftPressed { get { return (Keyboard.Modifiers & ModifierKeys.Shift) != 0; } }
    }
}

namespace DevExpress.Xpf.Core.Native {
    /// <summary>Runs an action now, or later while a condition holds (e.g. while data loads): only the last postponed action is kept.</summary>
    public class PostponedAction {
        readonly Func<bool> shouldPostpone;
        Action postponed;
        public PostponedAction(Func<bool> shouldPostpone) { this.shouldPostpone = shouldPostpone; }
        public bool IsPostponed { get { return postponed != null; } }
        public void PerformPostpone(Action action) {
            if(shouldPostpone()) postponed = action;
            else { postponed = null; action(); }
        }
        /// <summary>Runs the postponed action, if any, whatever the condition.</summary>
        public void PerformForce() {
            Action action = postponed;
            postponed = null;
            if(action != null) action();
        }
        public void Perform() { if(!shouldPostpone()) PerformForce(); }
    }
}

namespace DevExpress.Xpf.Core.Native {
    public static class ThemeHelper {
        /// <summary>The theme the element's editors use: the theme name set on it or inherited from its parents.</summary>
        public static string GetEditorThemeName(DependencyObject element) { return element == null ? null : ThemeManager.GetThemeName(element); }
    }
}

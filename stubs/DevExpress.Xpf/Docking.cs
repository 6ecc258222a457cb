// Stand-in for the outside WPF docking and layout manager (DevExpress.Xpf.Docking): a manager that holds a root group of layout
// groups and control items, creating the items through overridable factory methods.
using System;
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.Xpf.Docking {
    public abstract partial class BaseLayoutItem : ContentControl {
        public static readonly DependencyProperty CaptionProperty = DependencyProperty.Register("Caption", typeof(object), typeof(BaseLayoutItem), new PropertyMetadata(null));
        public object Caption { get { return GetValue(CaptionProperty); } set { SetValue(CaptionProperty, value); } }
        public LayoutGroup Parent { get; internal set; }
        public DockLayoutManager Manager { get; internal set; }
    }

    public partial class LayoutControlItem : BaseLayoutItem {
        public static readonly DependencyProperty ControlProperty = DependencyProperty.Register("Control", typeof(UIElement), typeof(LayoutControlItem), new PropertyMetadata(null));
        public UIElement Control { get { return (UIElement)GetValue(ControlProperty); } set { SetValue(ControlProperty, value); } }
    }

    public partial class LayoutGroup : BaseLayoutItem {
        readonly ObservableCollection<BaseLayoutItem> items = new ObservableCollection<BaseLayoutItem>();
        public LayoutGroup() {
            items.CollectionChanged += (s, e) => {
                if(e.NewItems != null) foreach(BaseLayoutItem item in e.NewItems) { item.Parent = this; item.Manager = Manager; }
                if(e.OldItems != null) foreach(BaseLayoutItem item in e.OldItems) item.Parent = null;
            };
        }
        public ObservableCollection<BaseLayoutItem> Items { get { return items; } }
        public Orientation Orientation { get; set; }
    }

    public partial class DockLayoutManager : Control {
        /// <summary>
        /// This stub manager has no control template and builds no visual tree for its groups and
        /// items, unlike the library's DockLayoutManager, which renders and arranges the docked
        /// layout it holds.
        /// </summary>
        public static readonly DependencyProperty LayoutRootProperty = DependencyProperty.Register("LayoutRoot", typeof(LayoutGroup), typeof(DockLayoutManager), new PropertyMetadata(null, (d, e) => { LayoutGroup g = e.NewValue as LayoutGroup; if(g != null) g.Manager = (DockLayoutManager)d; }));
        public DockLayoutManager() {
            LayoutRoot = CreateLayoutGroup();
            Loaded += (s, e) => OnLoaded();
        }
        public LayoutGroup LayoutRoot { get { return (LayoutGroup)GetValue(LayoutRootProperty); } set { SetValue(LayoutRootProperty, value); } }
        protected virtual LayoutGroup CreateLayoutGroup() { return new LayoutGroup(); }
        protected virtual LayoutControlItem CreateLayoutControlItem() { return new LayoutControlItem(); }
        /// <summary>Makes a group or an item of the manager's own kind and gives it to the caller.</summary>
        public LayoutGroup CreateGroup() { LayoutGroup group = CreateLayoutGroup(); group.Manager = this; return group; }
        public LayoutControlItem CreateItem() { LayoutControlItem item = CreateLayoutControlItem(); item.Manager = this; return item; }
        protected virtual void OnLoaded() { }
        int updateCount;
        public bool IsUpdateLocked { get { return updateCount > 0; } }
        /// <summary>
        /// Here update batching only counts calls and, when the count falls back to zero,
        /// invalidates measure; unlike the library, it rebuilds no layout.
        /// </summary>
        public void BeginUpdate() { updateCount++; }
        public void EndUpdate() {
            if(updateCount > 0 && --updateCount == 0) InvalidateMeasure();
        }
    }
}

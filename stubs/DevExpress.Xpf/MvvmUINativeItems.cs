// Stand-in for the outside MVVM library's item generation helpers (DevExpress.Mvvm.UI.Native): a collection that mirrors a source
// through a selector, and the core that fills a target list with items made from a source's items by template, selector or factory.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Collections.Specialized;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.Mvvm.UI.Native {
    /// <summary>A read-through copy of Source with each item passed through Selector; it follows the source's changes.</summary>
    public class ObservableCollectionConverter<TSource, TTarget> : ObservableCollection<TTarget> {
        IEnumerable source;
        Func<TSource, TTarget> selector;
        public IEnumerable Source {
            get { return source; }
            set {
                INotifyCollectionChanged old = source as INotifyCollectionChanged;
                if(old != null) old.CollectionChanged -= OnSourceChanged;
                source = value;
                INotifyCollectionChanged current = source as INotifyCollectionChanged;
                if(current != null) current.CollectionChanged += OnSourceChanged;
                Rebuild();
            }
        }
        public Func<TSource, TTarget> Selector { get { return selector; } set { selector = value; Rebuild(); } }
        void OnSourceChanged(object sender, NotifyCollectionChangedEventArgs e) { Rebuild(); }
        void Rebuild() {
            Clear();
            if(source == null || selector == null) return;
            foreach(object item in source) Add(selector((TSource)item));
        }
    }

    /// <summary>Keeps a target list of TItem in step with an items source: each source item becomes an element made from the item
    /// template (or the selector's template, or the factory) with the source item as its DataContext.</summary>
    public class ItemsAttachedBehaviorCore<TOwner, TItem> where TOwner : DependencyObject where TItem : class {
        readonly TOwner owner;
        readonly DependencyProperty templateProperty, templateSelectorProperty, styleProperty;
        readonly Func<TOwner, IList> getTarget;
        readonly Func<TOwner, TItem> createDefault;
        readonly List<TItem> generated = new List<TItem>();
        IEnumerable source;
        ItemsAttachedBehaviorCore(TOwner owner, DependencyProperty templateProperty, DependencyProperty templateSelectorProperty, DependencyProperty styleProperty, Func<TOwner, IList> getTarget, Func<TOwner, TItem> createDefault) {
            this.owner = owner; this.templateProperty = templateProperty; this.templateSelectorProperty = templateSelectorProperty;
            this.styleProperty = styleProperty; this.getTarget = getTarget; this.createDefault = createDefault;
        }
        public static void OnItemsSourcePropertyChanged(TOwner owner, DependencyPropertyChangedEventArgs e, DependencyProperty behaviorProperty,
            DependencyProperty itemTemplateProperty, DependencyProperty itemTemplateSelectorProperty, DependencyProperty itemContainerStyleProperty,
            Func<TOwner, IList> getTargetFunction, Func<TOwner, TItem> createItemFunction,
            Action<int, object> insertItemAction, Action<int, object> removeItemAction, Action<TItem> clearItemAction, Func<object, TItem> findItemFunction,
            bool useDefaultTemplateSelector, bool clearTargetOnReset, Func<TItem, object> getSourceItem, bool keepExistingItems) {
            // This stub ignores the insert, remove, clear and find callbacks, the source-item
            // getter and the four flags. On every source change it drops all items it made and
            // builds them again. The library's core instead applies added and removed source items
            // one by one through those callbacks.
            ItemsAttachedBehaviorCore<TOwner, TItem> core = (ItemsAttachedBehaviorCore<TOwner, TItem>)owner.GetValue(behaviorProperty);
            if(core == null) {
                core = new ItemsAttachedBehaviorCore<TOwner, TItem>(owner, itemTemplateProperty, itemTemplateSelectorProperty, itemContainerStyleProperty, getTargetFunction, createItemFunction);
                owner.SetValue(behaviorProperty, core);
            }
            core.SetSource(e.NewValue as IEnumerable);
        }
        public static void OnItemsGeneratorTemplatePropertyChanged(TOwner owner, DependencyPropertyChangedEventArgs e, DependencyProperty behaviorProperty) {
            ItemsAttachedBehaviorCore<TOwner, TItem> core = (ItemsAttachedBehaviorCore<TOwner, TItem>)owner.GetValue(behaviorProperty);
            if(core != null) core.Regenerate();
        }
        void SetSource(IEnumerable value) {
            INotifyCollectionChanged old = source as INotifyCollectionChanged;
            if(old != null) old.CollectionChanged -= OnSourceCollectionChanged;
            source = value;
            INotifyCollectionChanged current = source as INotifyCollectionChanged;
            if(current != null) current.CollectionChanged += OnSourceCollectionChanged;
            Regenerate();
        }
        void OnSourceCollectionChanged(object sender, NotifyCollectionChangedEventArgs e) { Regenerate(); }
        void Regenerate() {
            IList target = getTarget(owner);
            if(target == null) return;
            foreach(TItem item in generated) target.Remove(item);
            generated.Clear();
            if(source == null) return;
            foreach(object sourceItem in source) {
                TItem item = CreateItem(sourceItem);
                if(item == null) continue;
                generated.Add(item);
                target.Add(item);
            }
        }
        TItem CreateItem(object sourceItem) {
            DataTemplate template = templateProperty == null ? null : owner.GetValue(templateProperty) as DataTemplate;
            DataTemplateSelector selector = templateSelectorProperty == null ? null : owner.GetValue(templateSelectorProperty) as DataTemplateSelector;
            if(template == null && selector != null) template = selector.SelectTemplate(sourceItem, owner);
            TItem item = template != null ? template.LoadContent() as TItem : null;
            if(item == null && createDefault != null) item = createDefault(owner);
            FrameworkElement element = item as FrameworkElement;
            if(element != null) {
                element.DataContext = sourceItem;
                Style style = styleProperty == null ? null : owner.GetValue(styleProperty) as Style;
                if(style != null) element.Style = style;
            }
            return item;
        }
    }
}

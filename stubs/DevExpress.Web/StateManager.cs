// Stand-in for the web-controls library's view-state managed property classes (StateManager, PropertiesBase, CollectionItem, Collection).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Web.UI;
using DevExpress.Utils;
using DevExpress.Web.Internal;

namespace DevExpress.Web {
    /// <summary>An object told when one of its property objects changes.</summary>
    public interface IPropertiesOwner {
        void Changed(PropertiesBase properties);
    }

    /// <summary>Keeps property values in a view-state bag; a value equal to its default is removed from the bag.</summary>
    public partial class StateManager : IStateManager {
        StateBag viewState;
        bool isTracking;

        protected internal StateBag ViewState {
            get {
                if(viewState == null) {
                    viewState = new StateBag(false);
                    if(isTracking) ((IStateManager)viewState).TrackViewState();
                }
                return viewState;
            }
        }

        protected internal object GetObjectProperty(string key, object defaultValue) {
            object value = ViewState[key];
            return value ?? defaultValue;
        }
        protected internal void SetObjectProperty(string key, object defaultValue, object value) {
            if(Equals(value, defaultValue))
                ViewState.Remove(key);
            else
                ViewState[key] = value;
            OnPropertyChanged(key);
        }
        protected internal bool GetBoolProperty(string key, bool defaultValue) { return GetObjectProperty(key, defaultValue); }
        protected internal void SetBoolProperty(string key, bool defaultValue, bool value) { SetObjectProperty(key, defaultValue, value); }
        protected internal int GetIntProperty(string key, int defaultValue) { return GetObjectProperty(key, defaultValue); }
        protected internal void SetIntProperty(string key, int defaultValue, int value) { SetObjectProperty(key, defaultValue, value); }
        protected internal double GetDoubleProperty(string key, double defaultValue) { return (double)GetObjectProperty(key, defaultValue); }
        protected internal void SetDoubleProperty(string key, double defaultValue, double value) { SetObjectProperty(key, defaultValue, value); }
        protected internal decimal GetDecimalProperty(string key, decimal defaultValue) { return GetObjectProperty(key, defaultValue); }
        protected internal void SetDecimalProperty(string key, decimal defaultValue, decimal value) { SetObjectProperty(key, defaultValue, value); }
        protected internal string GetStringProperty(string key, string defaultValue) { return GetObjectProperty(key, defaultValue); }
        protected internal void SetStringProperty(string key, string defaultValue, string value) { SetObjectProperty(key, defaultValue, value); }
        protected internal object GetEnumProperty(string key, Enum defaultValue) { return GetObjectProperty(key, defaultValue); }
        protected internal T GetEnumProperty<T>(string key, T defaultValue) where T : struct, Enum { return GetObjectProperty(key, defaultValue); }
        protected internal void SetEnumProperty(string key, Enum defaultValue, Enum value) { SetObjectProperty(key, defaultValue, value); }
        protected internal void SetEnumProperty(string key, object defaultValue, object value) { SetObjectProperty(key, defaultValue, value); }
        protected internal DefaultBoolean GetDefaultBooleanProperty(string key, DefaultBoolean defaultValue) { return GetObjectProperty(key, defaultValue); }
        protected internal void SetDefaultBooleanProperty(string key, DefaultBoolean defaultValue, DefaultBoolean value) { SetObjectProperty(key, defaultValue, value); }
        protected internal System.Web.UI.WebControls.Unit GetUnitProperty(string key, System.Web.UI.WebControls.Unit defaultValue) { return GetObjectProperty(key, defaultValue); }
        protected internal void SetUnitProperty(string key, System.Web.UI.WebControls.Unit defaultValue, System.Web.UI.WebControls.Unit value) { SetObjectProperty(key, defaultValue, value); }
        protected internal System.Drawing.Color GetColorProperty(string key, System.Drawing.Color defaultValue) { return GetObjectProperty(key, defaultValue); }
        protected internal void SetColorProperty(string key, System.Drawing.Color defaultValue, System.Drawing.Color value) { SetObjectProperty(key, defaultValue, value); }

        /// <summary>Called after a property is written.</summary>
        protected virtual void OnPropertyChanged(string key) { }

        /// <summary>Nested property objects whose view state is saved with this one.</summary>
        protected virtual IStateManager[] GetStateManagedObjects() { return new IStateManager[0]; }

        protected bool IsTrackingViewState { get { return isTracking; } }

        protected virtual void TrackViewState() {
            isTracking = true;
            if(viewState != null) ((IStateManager)viewState).TrackViewState();
            foreach(IStateManager item in GetStateManagedObjects())
                if(item != null) item.TrackViewState();
        }

        protected virtual object SaveViewState() {
            IStateManager[] nested = GetStateManagedObjects();
            object[] state = new object[nested.Length + 1];
            state[0] = viewState != null ? ((IStateManager)viewState).SaveViewState() : null;
            bool any = state[0] != null;
            for(int i = 0; i < nested.Length; i++) {
                state[i + 1] = nested[i] != null ? nested[i].SaveViewState() : null;
                any |= state[i + 1] != null;
            }
            return any ? state : null;
        }

        protected virtual void LoadViewState(object savedState) {
            object[] state = savedState as object[];
            if(state == null) return;
            if(state[0] != null) ((IStateManager)ViewState).LoadViewState(state[0]);
            IStateManager[] nested = GetStateManagedObjects();
            for(int i = 0; i < nested.Length && i + 1 < state.Length; i++)
                if(nested[i] != null && state[i + 1] != null) nested[i].LoadViewState(state[i + 1]);
        }

        bool IStateManager.IsTrackingViewState { get { return IsTrackingViewState; } }
        void IStateManager.TrackViewState() { TrackViewState(); }
        object IStateManager.SaveViewState() { return SaveViewState(); }
        void IStateManager.LoadViewState(object state) { LoadViewState(state); }
    }

    /// <summary>A group of properties of a control; tells its owner when a value changes.</summary>
    public class PropertiesBase : StateManager {
        int updateCount;
        bool changedWhileLocked;

        public PropertiesBase() { }
        public PropertiesBase(IPropertiesOwner owner) { Owner = owner; }

        public IPropertiesOwner Owner { get; protected internal set; }

        public virtual void Assign(PropertiesBase source) {
            if(source == null || source == this) return;
            foreach(string key in source.ViewState.Keys)
                ViewState[key] = source.ViewState[key];
        }

        public void BeginUpdate() { updateCount++; }
        public void EndUpdate() {
            if(--updateCount == 0 && changedWhileLocked) {
                changedWhileLocked = false;
                Changed();
            }
        }
        protected bool IsLocked { get { return updateCount > 0; } }

        protected override void OnPropertyChanged(string key) { Changed(); }

        protected virtual void Changed() {
            if(IsLocked) {
                changedWhileLocked = true;
                return;
            }
            if(Owner != null) Owner.Changed(this);
        }
        protected internal void LayoutChanged() { Changed(); }

        public override string ToString() { return string.Empty; }
    }

    /// <summary>One item of a view-state managed collection.</summary>
    public partial class CollectionItem : StateManager, IPropertiesOwner {
        public Collection Collection { get; internal set; }
        public int Index { get { return Collection != null ? Collection.IndexOf(this) : -1; } }
        public virtual void Assign(CollectionItem source) {
            if(source == null || source == this) return;
            foreach(string key in source.ViewState.Keys)
                ViewState[key] = source.ViewState[key];
        }
        protected override void OnPropertyChanged(string key) { Changed(); }
        protected virtual void Changed() {
            if(Collection != null) Collection.OnItemChanged(this);
        }
        void IPropertiesOwner.Changed(PropertiesBase properties) { Changed(); }
        protected virtual string GetDisplayText() { return GetType().Name; }
        public override string ToString() { return GetDisplayText(); }
    }

    /// <summary>An ordered list of collection items whose view state is saved with the owner.</summary>
    public partial class Collection : StateManager, IList, IAssignableCollection {
        readonly List<CollectionItem> items = new List<CollectionItem>();
        public Collection() { }
        public Collection(IWebControlObject owner) { Owner = owner; }
        public IWebControlObject Owner { get; private set; }

        public int Count { get { return items.Count; } }
        protected IList<CollectionItem> InnerList { get { return items; } }
        public CollectionItem GetItem(int index) { return items[index]; }

        public virtual void Add(CollectionItem item) { Insert(items.Count, item); }
        /// <summary>The kind of item the collection takes.</summary>
        protected virtual Type GetKnownType() { return typeof(CollectionItem); }
        public virtual void Insert(int index, CollectionItem item) {
            if(item != null && !GetKnownType().IsInstanceOfType(item)) throw new ArgumentException("The collection takes items of type " + GetKnownType().Name + ".");
            items.Insert(index, item);
            item.Collection = this;
            if(IsTrackingViewState) ((IStateManager)item).TrackViewState();
            OnInsertComplete(index, item);
            OnChanged();
        }
        public void Remove(CollectionItem item) {
            if(items.Remove(item)) { item.Collection = null; OnChanged(); }
        }
        public void RemoveAt(int index) { Remove(items[index]); }
        public void Clear() {
            foreach(CollectionItem item in items) item.Collection = null;
            items.Clear();
            OnChanged();
        }
        public int IndexOf(CollectionItem item) { return items.IndexOf(item); }
        public bool Contains(CollectionItem item) { return items.Contains(item); }

        public virtual void Assign(IAssignableCollection source) {
            Clear();
            Collection collection = source as Collection;
            if(collection == null) return;
            foreach(CollectionItem item in collection.items) {
                CollectionItem copy = CreateItem(item.GetType());
                copy.Assign(item);
                Add(copy);
            }
        }
        protected virtual CollectionItem CreateItem(Type itemType) { return (CollectionItem)Activator.CreateInstance(itemType); }

        /// <summary>Called after an item is inserted, before the change is announced.</summary>
        protected virtual void OnInsertComplete(int index, object value) { }
        protected internal void Changed() { OnChanged(); }
        protected internal virtual void OnItemChanged(CollectionItem item) { OnChanged(); }
        protected virtual void OnChanged() {
            IPropertiesOwner owner = Owner as IPropertiesOwner;
            if(owner != null) owner.Changed(null);
        }

        protected override IStateManager[] GetStateManagedObjects() { return items.ToArray(); }

        public IEnumerator GetEnumerator() { return items.GetEnumerator(); }
        int IList.Add(object value) { Add((CollectionItem)value); return items.Count - 1; }
        bool IList.Contains(object value) { return Contains(value as CollectionItem); }
        int IList.IndexOf(object value) { return IndexOf(value as CollectionItem); }
        void IList.Insert(int index, object value) { Insert(index, (CollectionItem)value); }
        void IList.Remove(object value) { Remove((CollectionItem)value); }
        bool IList.IsFixedSize { get { return false; } }
        bool IList.IsReadOnly { get { return false; } }
        object IList.this[int index] { get { return items[index]; } set { items[index] = (CollectionItem)value; } }
        void ICollection.CopyTo(Array array, int index) { ((ICollection)items).CopyTo(array, index); }
        bool ICollection.IsSynchronized { get { return false; } }
        object ICollection.SyncRoot { get { return items; } }
    }

    /// <summary>A typed view of Collection.</summary>
    public class Collection<T> : Collection, IEnumerable<T> where T : CollectionItem {
        public Collection() { }
        public Collection(IWebControlObject owner) : base(owner) { }
        public T this[int index] { get { return (T)GetItem(index); } }
        public void Add(T item) { base.Add(item); }
        public T Add() {
            T item = (T)CreateItem(typeof(T));
            base.Add(item);
            return item;
        }
        public void AddRange(IEnumerable<T> items) { foreach(T item in items) Add(item); }
        /// <summary>Removes the items that match; returns how many.</summary>
        public int RemoveAll(Predicate<T> match) {
            List<T> matching = new List<T>();
            foreach(T item in this) if(match(item)) matching.Add(item);
            foreach(T item in matching) Remove(item);
            return matching.Count;
        }
        public int IndexOf(T item) { return base.IndexOf(item); }
        public void Remove(T item) { base.Remove(item); }
        public T Find(Predicate<T> match) {
            foreach(T item in this) if(match(item)) return item;
            return null;
        }
        IEnumerator<T> IEnumerable<T>.GetEnumerator() {
            foreach(CollectionItem item in InnerList) yield return (T)item;
        }
    }

}

namespace DevExpress.Web.Internal {
    /// <summary>Something that belongs to a control and can be asked for it.</summary>
    public interface IWebControlObject {
        bool IsDesignMode();
        bool IsLoading();
        bool IsRendering();
        void LayoutChanged();
        void TemplatesChanged();
    }
}

namespace DevExpress.Utils {
    /// <summary>A collection that can take the items of another.</summary>
    public interface IAssignableCollection : System.Collections.IEnumerable {
        void Assign(IAssignableCollection source);
    }
}

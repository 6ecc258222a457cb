// Stand-in for the outside WPF dialogs library's bread-crumb parts (DevExpress.Xpf.Dialogs.*): the data adapter contract, the
// nodes, the data and navigation controllers and their event arguments, which BreadCrumbControl drives.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Linq;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.Xpf.Dialogs.Helpers {
    public class DialogLocker {
        int lockCount;
        public bool IsLocked { get { return lockCount > 0; } }
        public void Lock() { lockCount++; }
        public void Unlock() { if(lockCount > 0) lockCount--; }
        public void DoIfNotLocked(Action action) {
            if(!IsLocked) action();
        }
        public void DoLockedAction(Action action) {
            Lock();
            try { action(); } finally { Unlock(); }
        }
        public void DoLockedActionIfNotLocked(Action action) {
            if(!IsLocked) DoLockedAction(action);
        }
    }
}

namespace DevExpress.Xpf.Dialogs.Controls {
    /// <summary>The tree the bread crumb walks: roots are the children of null.</summary>
    public interface IBreadCrumbDataAdapter {
        object GetParent(object item);
        IEnumerable<object> GetChildren(object item);
        string GetDisplayName(object item);
    }

    public class BreadCrumbNode {
        readonly Control owner;
        IEnumerable<object> childrenSource;
        public BreadCrumbNode(Control owner, BreadCrumbNode parent, object data) {
            this.owner = owner;
            Parent = parent;
            Data = data;
        }
        public Control Owner { get { return owner; } }
        public BreadCrumbNode Parent { get; private set; }
        public object Data { get; private set; }
        public IEnumerable<object> ChildrenSource { get { return childrenSource; } }
        public bool HasChildrenSource { get { return childrenSource != null; } }
        public void SetChildrenSource(IEnumerable<object> children) { childrenSource = children == null ? null : children.ToList(); }
        public void ClearChildrenSource() { childrenSource = null; }
        public override string ToString() { return Data == null ? string.Empty : Data.ToString(); }
    }

    public class BreadCrumbHistoryItem {
        public BreadCrumbHistoryItem(BreadCrumbNode node) { Node = node; }
        public BreadCrumbNode Node { get; private set; }
        public override string ToString() { return Node == null ? string.Empty : Node.ToString(); }
    }

    public class BreadCrumbNavigationHistory {
        readonly List<BreadCrumbHistoryItem> history = new List<BreadCrumbHistoryItem>();
        public IList<BreadCrumbHistoryItem> History { get { return history; } }
        public int CurrentIndex { get; internal set; } = -1;
    }

    /// <summary>Back/forward/up navigation over the owner's CurrentItem, with a history of visited nodes.</summary>
    public class BreadCrumbNavigationController {
        readonly Control owner;
        bool navigatingInHistory;
        public BreadCrumbNavigationController(Control owner) {
            this.owner = owner;
            NavigationHistory = new BreadCrumbNavigationHistory();
        }
        public BreadCrumbNavigationHistory NavigationHistory { get; private set; }
        BreadCrumbNode Current {
            get {
                int index = NavigationHistory.CurrentIndex;
                return index >= 0 && index < NavigationHistory.History.Count ? NavigationHistory.History[index].Node : null;
            }
        }
        public void Reset() {
            NavigationHistory.History.Clear();
            NavigationHistory.CurrentIndex = -1;
        }
        public void Navigate(BreadCrumbNode node) {
            if(node == null) return;
            if(navigatingInHistory) return;
            if(Current != null && object.Equals(Current.Data, node.Data)) return;
            IList<BreadCrumbHistoryItem> history = NavigationHistory.History;
            for(int i = history.Count - 1; i > NavigationHistory.CurrentIndex; i--)
                history.RemoveAt(i);
            history.Add(new BreadCrumbHistoryItem(node));
            NavigationHistory.CurrentIndex = history.Count - 1;
            SetOwnerItem(node.Data);
        }
        public bool CanGoBackward() { return NavigationHistory.CurrentIndex > 0; }
        public void GoBackward() {
            if(CanGoBackward()) MoveTo(NavigationHistory.CurrentIndex - 1);
        }
        public bool CanGoForward() { return NavigationHistory.CurrentIndex < NavigationHistory.History.Count - 1; }
        public void GoForward() {
            if(CanGoForward()) MoveTo(NavigationHistory.CurrentIndex + 1);
        }
        public bool CanGoUp() { return Current != null && Current.Parent != null; }
        public void GoUp() {
            if(CanGoUp()) Navigate(Current.Parent);
        }
        public bool CanGoToRecentLocation(BreadCrumbNode node) {
            return node != null && NavigationHistory.History.Any(x => x.Node == node);
        }
        public void GoToRecentLocation(BreadCrumbNode node) {
            if(!CanGoToRecentLocation(node)) return;
            IList<BreadCrumbHistoryItem> history = NavigationHistory.History;
            for(int i = 0; i < history.Count; i++)
                if(history[i].Node == node) { MoveTo(i); return; }
        }
        void MoveTo(int index) {
            NavigationHistory.CurrentIndex = index;
            navigatingInHistory = true;
            try { SetOwnerItem(Current.Data); } finally { navigatingInHistory = false; }
        }
        void SetOwnerItem(object data) {
            Native.BreadCrumbOwner.SetCurrentItem(owner, data);
        }
    }

    public class BreadCrumbCurrentItemChangedEventArgs : EventArgs {
        public BreadCrumbCurrentItemChangedEventArgs(object oldValue, object newValue) { OldValue = oldValue; NewValue = newValue; }
        public object OldValue { get; private set; }
        public object NewValue { get; private set; }
    }
    public class BreadCrumbBreadCrumbsChangedEventArgs : EventArgs {
        public BreadCrumbBreadCrumbsChangedEventArgs(ReadOnlyCollection<BreadCrumbNode> oldValue, ReadOnlyCollection<BreadCrumbNode> newValue) { OldValue = oldValue; NewValue = newValue; }
        public ReadOnlyCollection<BreadCrumbNode> OldValue { get; private set; }
        public ReadOnlyCollection<BreadCrumbNode> NewValue { get; private set; }
    }
    public class BreadCrumbHistoryChangedEventArgs : EventArgs {
        public BreadCrumbHistoryChangedEventArgs(ReadOnlyCollection<BreadCrumbHistoryItem> oldValue, ReadOnlyCollection<BreadCrumbHistoryItem> newValue) { OldValue = oldValue; NewValue = newValue; }
        public ReadOnlyCollection<BreadCrumbHistoryItem> OldValue { get; private set; }
        public ReadOnlyCollection<BreadCrumbHistoryItem> NewValue { get; private set; }
    }
    public class BreadCrumbWrongPathEventArgs : EventArgs {
        public BreadCrumbWrongPathEventArgs(string path) { Path = path; }
        public string Path { get; private set; }
    }
    public class BreadCrumbNodeExpandedEventArgs : EventArgs {
        public BreadCrumbNodeExpandedEventArgs(BreadCrumbNode node) { Node = node; }
        public BreadCrumbNode Node { get; private set; }
    }
    public class BreadCrumbNodeCollapsedEventArgs : EventArgs {
        public BreadCrumbNodeCollapsedEventArgs(BreadCrumbNode node) { Node = node; }
        public BreadCrumbNode Node { get; private set; }
    }
    public class BreadCrumbPathBoxSourceItemChangedEventArgs : EventArgs {
        public BreadCrumbPathBoxSourceItemChangedEventArgs(object oldValue, object newValue) { OldValue = oldValue; NewValue = newValue; }
        public object OldValue { get; private set; }
        public object NewValue { get; private set; }
    }
    public class BreadCrumbPathBoxSourceChangedEventArgs : EventArgs {
        public BreadCrumbPathBoxSourceChangedEventArgs(IEnumerable<object> children, IEnumerable<string> paths) { Children = children; Paths = paths; }
        public IEnumerable<object> Children { get; private set; }
        public IEnumerable<string> Paths { get; private set; }
    }
    public class BreadCrumbChildrenQueryCompletedEventArgs : EventArgs {
        public BreadCrumbChildrenQueryCompletedEventArgs(BreadCrumbNode parentNode, IEnumerable<object> children) { ParentNode = parentNode; Children = children; }
        public BreadCrumbNode ParentNode { get; private set; }
        public IEnumerable<object> Children { get; private set; }
    }
    public class BreadCrumbChildrenPathsQueryCompletedEventArgs : EventArgs {
        public BreadCrumbChildrenPathsQueryCompletedEventArgs(IEnumerable<object> children, IEnumerable<string> paths) { Children = children; Paths = paths; }
        public IEnumerable<object> Children { get; private set; }
        public IEnumerable<string> Paths { get; private set; }
    }

    public class BreadCrumbCrumbsBox : ItemsControl { }
}

namespace DevExpress.Xpf.Dialogs.Controls.Native {
    /// <summary>Reads and writes the owner control's DataAdapter and CurrentItem dependency properties by name.</summary>
    public static class BreadCrumbOwner {
        static DependencyProperty Find(Control owner, string name) {
            DependencyPropertyDescriptor descriptor = DependencyPropertyDescriptor.FromName(name, owner.GetType(), owner.GetType());
            return descriptor == null ? null : descriptor.DependencyProperty;
        }
        public static IBreadCrumbDataAdapter GetDataAdapter(Control owner) {
            DependencyProperty property = owner == null ? null : Find(owner, "DataAdapter");
            return property == null ? null : owner.GetValue(property) as IBreadCrumbDataAdapter;
        }
        public static void SetCurrentItem(Control owner, object item) {
            DependencyProperty property = owner == null ? null : Find(owner, "CurrentItem");
            if(property != null) owner.SetCurrentValue(property, item);
        }
    }

    /// <summary>Paths, parents and children of the owner's data adapter; queries complete at once.</summary>
    public class BreadCrumbDataController {
        public const char PathSeparator = '\\';
        readonly Control owner;
        readonly HashSet<object> cancelled = new HashSet<object>();
        public BreadCrumbDataController(Control owner) { this.owner = owner; }
        public event EventHandler<BreadCrumbChildrenQueryCompletedEventArgs> ChildrenQueryCompleted;
        public event EventHandler<BreadCrumbChildrenPathsQueryCompletedEventArgs> PathsQueryCompleted;
        IBreadCrumbDataAdapter Adapter { get { return BreadCrumbOwner.GetDataAdapter(owner); } }

        public object GetParent(object item) {
            IBreadCrumbDataAdapter adapter = Adapter;
            return adapter == null || item == null ? null : adapter.GetParent(item);
        }
        IEnumerable<object> GetChildren(object item) {
            IBreadCrumbDataAdapter adapter = Adapter;
            return adapter == null ? Enumerable.Empty<object>() : (adapter.GetChildren(item) ?? Enumerable.Empty<object>());
        }
        string GetName(object item) {
            IBreadCrumbDataAdapter adapter = Adapter;
            return adapter == null || item == null ? string.Empty : adapter.GetDisplayName(item);
        }
        public string GetPath(object item) {
            if(item == null || Adapter == null) return null;
            List<string> names = new List<string>();
            for(object data = item; data != null; data = GetParent(data))
                names.Add(GetName(data));
            names.Reverse();
            return string.Join(PathSeparator.ToString(), names);
        }
        public object ParsePath(string path) {
            if(string.IsNullOrEmpty(path) || Adapter == null) return null;
            object current = null;
            foreach(string part in path.Split(new[] { PathSeparator, '/' }, StringSplitOptions.RemoveEmptyEntries)) {
                object next = GetChildren(current).FirstOrDefault(x => string.Equals(GetName(x), part, StringComparison.OrdinalIgnoreCase));
                if(next == null) return null;
                current = next;
            }
            return current;
        }
        public object GetParentByPath(string path) {
            if(string.IsNullOrEmpty(path)) return null;
            int index = path.LastIndexOfAny(new[] { PathSeparator, '/' });
            return index <= 0 ? null : ParsePath(path.Substring(0, index));
        }
        /// <summary>
        /// The adapter call runs on the calling thread, and the completion event is raised before
        /// this method returns. The Remove above clears any earlier CancelChildrenQuery for the
        /// same data, so a cancel suppresses the event only if it is made during the adapter's
        /// GetChildren call.
        /// </summary>
        public void QueryChildren(BreadCrumbNode node) {
            if(node == null) return;
            cancelled.Remove(node.Data);
            List<object> children = GetChildren(node.Data).ToList();
            if(cancelled.Remove(node.Data)) return;
            EventHandler<BreadCrumbChildrenQueryCompletedEventArgs> handler = ChildrenQueryCompleted;
            if(handler != null) handler(this, new BreadCrumbChildrenQueryCompletedEventArgs(node, children));
        }
        public void QueryChildrenPaths(object item) {
            if(item == null) return;
            cancelled.Remove(item);
            List<object> children = GetChildren(item).ToList();
            if(cancelled.Remove(item)) return;
            List<string> paths = children.Select(GetPath).ToList();
            EventHandler<BreadCrumbChildrenPathsQueryCompletedEventArgs> handler = PathsQueryCompleted;
            if(handler != null) handler(this, new BreadCrumbChildrenPathsQueryCompletedEventArgs(children, paths));
        }
        public void CancelChildrenQuery(object item) {
            if(item != null) cancelled.Add(item);
        }
    }
}

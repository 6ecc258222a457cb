// Stand-in for the outside framework pieces that fragment 054 uses: entity-store list, member path helpers, computed node lists, layout walking and paint-style merge.
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.ExpressApp.DC {
    public partial interface IMemberInfo {
        /// <summary>True when the member is computed from a persistent alias expression.</summary>
        bool IsAliased { get; }
        /// <summary>The member's path from its owner type, names joined by '.'.</summary>
        string GetPathString();
        /// <summary>The object that holds the last member of the path, starting from obj.</summary>
        object GetOwnerInstance(object obj);
    }
    sealed partial class ReflectionMemberInfo {
        public bool IsAliased { get { return FindByName("PersistentAliasAttribute") != null; } }
        public string GetPathString() { return string.Join(".", GetPath().Select(m => m.Name)); }
        public object GetOwnerInstance(object obj) {
            IList<IMemberInfo> path = GetPath();
            object current = obj;
            for(int i = 0; i < path.Count - 1 && current != null; i++) current = path[i].GetValue(current);
            return current;
        }
    }
    public partial class TypesInfo {
        /// <summary>The entity stores joined to this types info, in the order they were added.</summary>
        public IList<IEntityStore> EntityStores { get { return entityStores.AsReadOnly(); } }
    }
}

namespace DevExpress.ExpressApp.Model.Core {
    public partial class ModelNode {
        /// <summary>The child node at the index.</summary>
        public IModelNode this[int index] { get { return GetNode(index); } }
    }
}

namespace DevExpress.ExpressApp.Model {
    /// <summary>A node list whose items are computed on first use from a sequence; lookups by id go to those items.</summary>
    public class LazyCalculatedModelNodeList<T> : IModelList<T> where T : IModelNode {
        readonly IEnumerable<T> source;
        List<T> items;
        public LazyCalculatedModelNodeList(IEnumerable<T> source, IModelList<T> allNodes) { this.source = source; AllNodes = allNodes; }
        /// <summary>The full list the items were picked from.</summary>
        public IModelList<T> AllNodes { get; private set; }
        List<T> Items { get { return items ?? (items = source == null ? new List<T>() : source.ToList()); } }
        public T this[string id] { get { return Items.FirstOrDefault(i => IdOf(i) == id); } }
        static string IdOf(T node) {
            var property = node == null ? null : node.GetType().GetProperty("Id");
            return property == null ? null : property.GetValue(node, null) as string;
        }
        public T this[int index] { get { return Items[index]; } set { Items[index] = value; } }
        public int Count { get { return Items.Count; } }
        public bool IsReadOnly { get { return true; } }
        public void Add(T item) { throw new NotSupportedException("The list is computed."); }
        public void Clear() { throw new NotSupportedException("The list is computed."); }
        public bool Contains(T item) { return Items.Contains(item); }
        public void CopyTo(T[] array, int arrayIndex) { Items.CopyTo(array, arrayIndex); }
        public IEnumerator<T> GetEnumerator() { return Items.GetEnumerator(); }
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() { return GetEnumerator(); }
        public int IndexOf(T item) { return Items.IndexOf(item); }
        public void Insert(int index, T item) { throw new NotSupportedException("The list is computed."); }
        public bool Remove(T item) { throw new NotSupportedException("The list is computed."); }
        public void RemoveAt(int index) { throw new NotSupportedException("The list is computed."); }
    }
    /// <summary>Walks layout elements: groups and tabbed groups are opened, the elements of the asked kind are returned.</summary>
    public static class ModelLayoutGroupLogic {
        public static IEnumerable<T> GetLayoutItems<T>(System.Collections.IEnumerable items) where T : IModelViewLayoutElement {
            if(items == null) yield break;
            foreach(object item in items) {
                if(item is T && !(item is IModelLayoutGroup) && !(item is IModelTabbedGroup)) yield return (T)item;
                if(item is IModelLayoutGroup || item is IModelTabbedGroup) {
                    foreach(T inner in GetLayoutItems<T>((System.Collections.IEnumerable)item)) yield return inner;
                }
            }
        }
    }
}

namespace DevExpress.ExpressApp.Utils {
    public static class EnumerableFindExtensions {
        /// <summary>The first item that fits, or the default value when none does.</summary>
        public static T Find<T>(this IEnumerable<T> items, Predicate<T> match) {
            foreach(T item in items) if(match(item)) return item;
            return default(T);
        }
    }
}

namespace DevExpress.ExpressApp.Templates {
    public static class ActionItemPaintStyleMerger {
        /// <summary>The action's own paint style, or the container's when the action keeps the default.</summary>
        public static ActionItemPaintStyle Merge(ActionItemPaintStyle containerStyle, ActionItemPaintStyle actionStyle) {
            return actionStyle == ActionItemPaintStyle.Default ? containerStyle : actionStyle;
        }
    }
}

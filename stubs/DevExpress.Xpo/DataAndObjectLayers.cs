// Stand-in for the outside persistence library's parts that the security fragment uses: custom persistent objects and collections, data layers, serializable object layers and the secured session layer.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo.DB {
    /// <summary>A store that a data layer reads and writes.</summary>
    public interface IDataStore {
        AutoCreateOption AutoCreateOption { get; }
        /// <summary>
        /// In this stub a store only exposes its creation option and an in-memory object store,
        /// whereas XPO's IDataStore answers UpdateSchema, SelectData and ModifyData calls against
        /// the database.
        /// </summary>
        InMemoryObjectStore Objects { get; }
    }
    public class InMemoryDataStore : IDataStore {
        public InMemoryDataStore() : this(AutoCreateOption.DatabaseAndSchema) { }
        public InMemoryDataStore(AutoCreateOption autoCreateOption) { AutoCreateOption = autoCreateOption; Objects = new InMemoryObjectStore(); }
        public AutoCreateOption AutoCreateOption { get; private set; }
        public InMemoryObjectStore Objects { get; private set; }
    }
    public class SelectedData {
        /// <summary>
        /// Rows here are plain arrays of values, whereas XPO's SelectedData holds a ResultSet of
        /// SelectStatementResult objects, one for each statement.
        /// </summary>
        public SelectedData(params object[][] rows) { Rows = rows; }
        public object[][] Rows { get; private set; }
    }
}

namespace DevExpress.Xpo.Metadata {
    public partial class XPDictionary {
        /// <summary>The class infos made so far.</summary>
        public ICollection Classes { get { lock(classes) { return classes.Values.ToList(); } } }
        public XPClassInfo QueryClassInfo(string fullName) {
            lock(classes) { return classes.Values.FirstOrDefault(c => c.FullName == fullName); }
        }
    }
    public partial class XPClassInfo {
        public XPMemberInfo GetMember(string name) {
            XPMemberInfo member = FindMember(name);
            if(member == null) throw new Data.Filtering.Exceptions.InvalidPropertyPathException(string.Format("The '{0}' class has no '{1}' member.", FullName, name));
            return member;
        }
    }
    public partial class XPMemberInfo {
        /// <summary>The class of a reference member: a persistent (non-value, non-string, non-collection) type.</summary>
        public XPClassInfo ReferenceType {
            get {
                Type type = MemberType;
                if(type.IsValueType || type == typeof(string) || type == typeof(Type) || typeof(IEnumerable).IsAssignableFrom(type)) return null;
                return typeof(XPBaseObject).IsAssignableFrom(type) ? Owner.Dictionary.GetClassInfo(type) : null;
            }
        }
        public bool IsAssociation { get { return HasAttribute(typeof(AssociationAttribute)); } }
        public bool IsAggregated { get { return HasAttribute(typeof(AggregatedAttribute)); } }
        public bool CanWrite { get { return property.CanWrite; } }
    }
}

namespace DevExpress.Xpo.Metadata.Helpers {
    /// <summary>The members along a dotted path from a class, e.g. Owner.Name.</summary>
    public class MemberInfoCollection : List<XPMemberInfo> {
        public MemberInfoCollection(XPClassInfo classInfo, string path, bool throwOnMissing) {
            XPClassInfo current = classInfo;
            foreach(string part in path.Split('.')) {
                XPMemberInfo member = current == null ? null : current.FindMember(part);
                if(member == null) {
                    if(throwOnMissing) throw new Data.Filtering.Exceptions.InvalidPropertyPathException(string.Format("The '{0}' path cannot be followed from '{1}'.", path, classInfo.FullName));
                    Clear();
                    return;
                }
                Add(member);
                current = member.IsCollection ? member.CollectionElementType : member.ReferenceType;
            }
        }
        public static int GetSplitPartsCount(string path) { return string.IsNullOrEmpty(path) ? 0 : path.Split('.').Length; }
        /// <summary>Finds a class by full name, or by short name among the classes known to the dictionary.</summary>
        public static bool TryResolveTypeAlsoByShortName(string typeName, XPClassInfo anyClassInfo, out XPClassInfo classInfo) {
            classInfo = anyClassInfo.Dictionary.Classes.Cast<XPClassInfo>().FirstOrDefault(c => c.FullName == typeName || c.ClassType.Name == typeName);
            return classInfo != null;
        }
    }
}

namespace DevExpress.Xpo.Exceptions {
    public class CannotResolveClassInfoException : Exception {
        public CannotResolveClassInfoException(string assemblyName, string typeName)
            : base(string.Format("The class '{0}' cannot be resolved{1}.", typeName, string.IsNullOrEmpty(assemblyName) ? "" : " in " + assemblyName)) { }
    }
}

namespace DevExpress.Xpo.Helpers {
    /// <summary>Runs a named command on a data layer.</summary>
    public interface ICommandChannel {
        object Do(string command, object args);
    }
    public static class CommandChannelHelper {
        public class SqlQuery {
            public string Sql { get; set; }
        }
        public class SprocQuery {
            public string Name { get; set; }
        }
    }
    public static class XpoObjectInCriteriaProcessingHelper {
        public static class Tweaks {
            public static bool SuppressExceptionsOnParse { get; set; }
        }
    }
}

namespace DevExpress.Xpo {
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed class AssociationAttribute : Attribute {
        public AssociationAttribute() { }
        public AssociationAttribute(string name) { Name = name; }
        public string Name { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed class AggregatedAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Property | AttributeTargets.Field)]
    public sealed class PersistentAttribute : Attribute {
        public PersistentAttribute() { }
        public PersistentAttribute(string mapTo) { MapTo = mapTo; }
        public string MapTo { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Class | AttributeTargets.Property | AttributeTargets.Field)]
    public sealed class NonPersistentAttribute : Attribute { }
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class PersistentAliasAttribute : Attribute {
        public PersistentAliasAttribute(string aliasExpression) { AliasExpression = aliasExpression; }
        public string AliasExpression { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed class SizeAttribute : Attribute {
        public const int Unlimited = -1;
        public const int DefaultStringMappingFieldSize = 100;
        public SizeAttribute(int size) { Size = size; }
        public int Size { get; private set; }
    }
    public enum MapInheritanceType { ParentTable, OwnTable }
    [AttributeUsage(AttributeTargets.Class)]
    public sealed class MapInheritanceAttribute : Attribute {
        public MapInheritanceAttribute(MapInheritanceType mapType) { MapType = mapType; }
        public MapInheritanceType MapType { get; private set; }
    }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed class MemberDesignTimeVisibilityAttribute : Attribute {
        public MemberDesignTimeVisibilityAttribute(bool isVisible) { IsVisible = isVisible; }
        public bool IsVisible { get; private set; }
    }
    public enum LockingOption { None, Optimistic }
    public class PurgeResult {
        public PurgeResult(int processed, int purged) { Processed = processed; Purged = purged; }
        public int Processed { get; private set; }
        public int Purged { get; private set; }
    }
    public class ObjectManipulationEventArgs : EventArgs {
        public ObjectManipulationEventArgs(Session session, object theObject) { Session = session; Object = theObject; }
        public Session Session { get; private set; }
        public object Object { get; private set; }
    }
    public class ResolveSessionEventArgs : EventArgs {
        public Session Session { get; set; }
    }
    public partial class Session {
        public event EventHandler<ObjectManipulationEventArgs> ObjectSaving;
        public event EventHandler<ObjectManipulationEventArgs> ObjectSaved;
        void OnObjectSaving(object obj) { if(ObjectSaving != null) ObjectSaving(this, new ObjectManipulationEventArgs(this, obj)); }
        void OnObjectSaved(object obj) { if(ObjectSaved != null) ObjectSaved(this, new ObjectManipulationEventArgs(this, obj)); }
    }
    /// <summary>A layer that sessions of many threads share.</summary>
    public interface IDataLayer : IObjectLayer { }
    public class SimpleDataLayer : SimpleObjectLayer, IDataLayer {
        public SimpleDataLayer(XPDictionary dictionary, IDataStore provider) : base(provider.Objects, dictionary) { }
    }
    /// <summary>
    /// This stub adds no locking of its own over SimpleDataLayer, whereas XPO's ThreadSafeDataLayer
    /// is built so that sessions on many threads can share it.
    /// </summary>
    public class ThreadSafeDataLayer : SimpleDataLayer {
        public ThreadSafeDataLayer(XPDictionary dictionary, IDataStore provider) : base(dictionary, provider) { }
    }
    /// <summary>The link object between the two ends of a many-to-many association.</summary>
    public class IntermediateObject : XPBaseObject {
        public IntermediateObject(Session session) : base(session) { }
        public object LeftIntermediateObjectField { get; set; }
        public object RightIntermediateObjectField { get; set; }
    }
    /// <summary>A persistent object that keeps its member values by name; collections are made on first use and follow their association.</summary>
    public abstract class XPCustomObject : XPBaseObject, INotifyPropertyChanged {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        readonly Dictionary<string, IList> collections = new Dictionary<string, IList>();
        protected XPCustomObject(Session session) : base(session) { }
        public event PropertyChangedEventHandler PropertyChanged;
        protected void OnChanged(string propertyName) {
            if(PropertyChanged != null) PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
        }
        protected T GetPropertyValue<T>(string propertyName) {
            object value;
            return values.TryGetValue(propertyName, out value) && value != null ? (T)value : default(T);
        }
        protected bool SetPropertyValue(string propertyName, object newValue) {
            object old;
            values.TryGetValue(propertyName, out old);
            if(Equals(old, newValue)) return false;
            values[propertyName] = newValue;
            OnChanged(propertyName);
            return true;
        }
        protected bool SetPropertyValue<T>(string propertyName, ref T propertyValueHolder, T newValue) {
            if(EqualityComparer<T>.Default.Equals(propertyValueHolder, newValue)) return false;
            propertyValueHolder = newValue;
            OnChanged(propertyName);
            return true;
        }
        protected XPCollection<T> GetCollection<T>(string propertyName) where T : class {
            IList collection;
            if(!collections.TryGetValue(propertyName, out collection)) {
                PropertyInfo property = GetType().GetProperty(propertyName);
                var association = property == null ? null : (AssociationAttribute)property.GetCustomAttributes(typeof(AssociationAttribute), true).FirstOrDefault();
                collection = new XPCollection<T>(Session, this, association);
                collections.Add(propertyName, collection);
            }
            return (XPCollection<T>)collection;
        }
    }
    /// <summary>The objects of an owner's collection member; adding or removing one also updates the other end of the association (a collection or a reference of the same association).</summary>
    public class XPCollection<T> : IList<T>, IList where T : class {
        readonly List<T> items = new List<T>();
        readonly object owner;
        readonly AssociationAttribute association;
        /// <summary>
        /// A collection made this way starts empty and stays a plain in-memory list in this stub,
        /// whereas XPO's XPCollection loads the session's objects of the element type from the
        /// store.
        /// </summary>
        public XPCollection(Session session) { Session = session; }
        internal XPCollection(Session session, object owner, AssociationAttribute association) : this(session) { this.owner = owner; this.association = association; }
        public Session Session { get; private set; }
        PropertyInfo FindOtherEnd(object item) {
            if(association == null || owner == null) return null;
            return item.GetType().GetProperties().FirstOrDefault(p => {
                var other = (AssociationAttribute)p.GetCustomAttributes(typeof(AssociationAttribute), true).FirstOrDefault();
                return other != null && other.Name == association.Name && (p.PropertyType.IsInstanceOfType(owner) || typeof(IList).IsAssignableFrom(p.PropertyType));
            });
        }
        void Link(T item, bool add) {
            PropertyInfo other = FindOtherEnd(item);
            if(other == null) return;
            if(typeof(IList).IsAssignableFrom(other.PropertyType)) {
                var list = (IList)other.GetValue(item, null);
                if(add && !list.Contains(owner)) list.Add(owner);
                if(!add && list.Contains(owner)) list.Remove(owner);
            }
            else if(other.CanWrite) {
                if(add) other.SetValue(item, owner, null);
                else if(other.GetValue(item, null) == owner) other.SetValue(item, null, null);
            }
        }
        public void Add(T item) {
            if(items.Contains(item)) return;
            items.Add(item);
            Link(item, true);
        }
        public bool Remove(T item) {
            if(!items.Remove(item)) return false;
            Link(item, false);
            return true;
        }
        public T this[int index] { get { return items[index]; } set { items[index] = value; } }
        public int Count { get { return items.Count; } }
        public bool IsReadOnly { get { return false; } }
        public void Clear() { foreach(T item in items.ToList()) Remove(item); }
        public bool Contains(T item) { return items.Contains(item); }
        public void CopyTo(T[] array, int arrayIndex) { items.CopyTo(array, arrayIndex); }
        public int IndexOf(T item) { return items.IndexOf(item); }
        public void Insert(int index, T item) { if(!items.Contains(item)) { items.Insert(index, item); Link(item, true); } }
        public void RemoveAt(int index) { Remove(items[index]); }
        public IEnumerator<T> GetEnumerator() { return items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return items.GetEnumerator(); }
        object IList.this[int index] { get { return items[index]; } set { items[index] = (T)value; } }
        bool IList.IsFixedSize { get { return false; } }
        object ICollection.SyncRoot { get { return items; } }
        bool ICollection.IsSynchronized { get { return false; } }
        int IList.Add(object value) { Add((T)value); return items.IndexOf((T)value); }
        bool IList.Contains(object value) { return value is T && items.Contains((T)value); }
        int IList.IndexOf(object value) { return value is T ? items.IndexOf((T)value) : -1; }
        void IList.Insert(int index, object value) { Insert(index, (T)value); }
        void IList.Remove(object value) { if(value is T) Remove((T)value); }
        void ICollection.CopyTo(Array array, int index) { ((ICollection)items).CopyTo(array, index); }
    }

    /// <summary>An object as it travels between layers: its class, key and member values by name.</summary>
    [Serializable]
    public class XPObjectStub {
        public XPObjectStub() { Data = new Dictionary<string, object>(); }
        public XPObjectStub(string className, object key) : this() { ClassName = className; Key = key; }
        public string ClassName { get; set; }
        public object Key { get; set; }
        public Dictionary<string, object> Data { get; set; }
    }
    [Serializable]
    public class XPObjectStubCollection : List<XPObjectStub> {
        public XPObjectStubCollection() { }
        public XPObjectStubCollection(int capacity) : base(capacity) { }
        public XPObjectStubCollection(IEnumerable<XPObjectStub> items) : base(items) { }
        public IEnumerable<XPObjectStub> Items { get { return this; } }
    }
    /// <summary>The classes that a caller knows, by full name.</summary>
    [Serializable]
    public class XPDictionaryStub {
        public XPDictionaryStub() { ClassNames = new string[0]; }
        public XPDictionaryStub(IEnumerable<string> classNames) { ClassNames = classNames.ToArray(); }
        public string[] ClassNames { get; set; }
    }
    [Serializable]
    public class ObjectStubsQuery {
        public ObjectStubsQuery() { }
        public ObjectStubsQuery(string className, CriteriaOperator criteria) { ClassName = className; Criteria = criteria; }
        public string ClassName { get; set; }
        public CriteriaOperator Criteria { get; set; }
    }
    [Serializable]
    public class GetObjectStubsByKeyQuery {
        public GetObjectStubsByKeyQuery() { }
        public GetObjectStubsByKeyQuery(string className, object[] keys) { ClassName = className; Keys = keys; }
        public string ClassName { get; set; }
        public object[] Keys { get; set; }
    }
    [Serializable]
    public class CommitObjectStubsResult {
        public CommitObjectStubsResult() { }
        public CommitObjectStubsResult(object key) { Key = key; }
        public object Key { get; set; }
    }
    [Serializable]
    public class SerializableObjectLayerResult<T> {
        public SerializableObjectLayerResult() { }
        public SerializableObjectLayerResult(XPDictionaryStub dictionary, T result) { Dictionary = dictionary; Result = result; }
        public XPDictionaryStub Dictionary { get; set; }
        public T Result { get; set; }
    }
    [Serializable]
    public class XPStubOperandValue : OperandValue {
        public XPStubOperandValue(XPObjectStub stub) : base(stub == null ? null : stub.Key) { Stub = stub; }
        public XPObjectStub Stub { get; private set; }
    }
    /// <summary>An object layer whose calls can travel as data.</summary>
    public interface ISerializableObjectLayer {
        bool CanLoadCollectionObjects { get; }
        SerializableObjectLayerResult<XPObjectStubCollection[]> LoadObjects(XPDictionaryStub dictionary, ObjectStubsQuery[] queries);
        CommitObjectStubsResult[] CommitObjects(XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption);
        SerializableObjectLayerResult<XPObjectStubCollection[]> GetObjectsByKey(XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries);
        object[][] SelectData(XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria);
        SerializableObjectLayerResult<XPObjectStubCollection> LoadCollectionObjects(XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject);
        PurgeResult Purge();
        SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStub theObject, string[] props);
        SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStubCollection objects, string property);
        bool IsParentObjectToSave(XPDictionaryStub dictionary, XPObjectStub theObject);
        bool IsParentObjectToDelete(XPDictionaryStub dictionary, XPObjectStub theObject);
        SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave();
        SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete();
        string[] GetParentTouchedClassInfos();
        void CreateObjectType(string assemblyName, string typeName);
    }
    public interface ISerializableObjectLayerProvider {
        ISerializableObjectLayer ObjectLayer { get; }
    }
    public interface ISerializableObjectLayerEx : ISerializableObjectLayer { }
    /// <summary>Answers serializable calls from the objects of a parent session: objects go out as stubs, saved stubs come back as objects.</summary>
    public class SerializableObjectLayer : ISerializableObjectLayer, Helpers.ICommandChannel {
        public SerializableObjectLayer(Session parentSession, bool throughCommitMode) { ParentSession = parentSession; ThroughCommitMode = throughCommitMode; }
        public Session ParentSession { get; private set; }
        public bool ThroughCommitMode { get; private set; }
        public bool CanLoadCollectionObjects { get { return true; } }
        XPClassInfo FindClass(string className) {
            Type type = AppDomain.CurrentDomain.GetAssemblies().Select(a => a.GetType(className, false)).FirstOrDefault(t => t != null);
            if(type == null) throw new Exceptions.CannotResolveClassInfoException(string.Empty, className);
            return ParentSession.GetClassInfo(type);
        }
        protected XPObjectStub ToStub(object obj) {
            XPClassInfo classInfo = ParentSession.GetClassInfo(obj);
            var stub = new XPObjectStub(classInfo.FullName, ParentSession.GetKeyValue(obj));
            foreach(XPMemberInfo member in classInfo.Members.Where(m => !m.IsCollection)) {
                object value = member.GetValue(obj);
                stub.Data[member.Name] = value is XPBaseObject ? ParentSession.GetKeyValue(value) : value;
            }
            return stub;
        }
        XPObjectStubCollection Query(ObjectStubsQuery query) {
            return new XPObjectStubCollection(ParentSession.GetObjects(FindClass(query.ClassName), query.Criteria).Select(ToStub));
        }
        public virtual SerializableObjectLayerResult<XPObjectStubCollection[]> LoadObjects(XPDictionaryStub dictionary, ObjectStubsQuery[] queries) {
            return new SerializableObjectLayerResult<XPObjectStubCollection[]>(dictionary, queries.Select(Query).ToArray());
        }
        public virtual SerializableObjectLayerResult<XPObjectStubCollection[]> GetObjectsByKey(XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries) {
            return new SerializableObjectLayerResult<XPObjectStubCollection[]>(dictionary, queries.Select(q => {
                XPClassInfo classInfo = FindClass(q.ClassName);
                return new XPObjectStubCollection(q.Keys.Select(k => ParentSession.GetObjectByKey(classInfo, k)).Where(o => o != null).Select(ToStub));
            }).ToArray());
        }
        /// <summary>Deletes, then writes the saved stubs' values to their objects (new ones are made); the keys are given back in order.</summary>
        public virtual CommitObjectStubsResult[] CommitObjects(XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption) {
            foreach(XPObjectStub stub in objectsForDelete ?? new XPObjectStubCollection()) {
                object obj = ParentSession.GetObjectByKey(FindClass(stub.ClassName), stub.Key);
                if(obj != null) ParentSession.Delete(obj);
            }
            var result = new List<CommitObjectStubsResult>();
            foreach(XPObjectStub stub in objectsForSave ?? new XPObjectStubCollection()) {
                XPClassInfo classInfo = FindClass(stub.ClassName);
                object obj = stub.Key == null ? null : ParentSession.GetObjectByKey(classInfo, stub.Key);
                if(obj == null) {
                    obj = classInfo.ClassType.GetConstructor(new[] { typeof(Session) }) != null ? Activator.CreateInstance(classInfo.ClassType, ParentSession) : Activator.CreateInstance(classInfo.ClassType);
                    ParentSession.Save(obj);
                }
                foreach(var pair in stub.Data) {
                    XPMemberInfo member = classInfo.FindMember(pair.Key);
                    if(member == null || member.IsKey || !member.CanWrite) continue;
                    object value = pair.Value;
                    if(member.ReferenceType != null && value != null) value = ParentSession.GetObjectByKey(member.ReferenceType, value);
                    member.SetValue(obj, value);
                }
                result.Add(new CommitObjectStubsResult(ParentSession.GetKeyValue(obj)));
            }
            if(ThroughCommitMode) ParentSession.CommitTransaction();
            return result.ToArray();
        }
        public virtual object[][] SelectData(XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria) {
            return ParentSession.GetObjects(FindClass(query.ClassName), query.Criteria).Select(o => properties.Select(p => p.Evaluate(o)).ToArray()).ToArray();
        }
        public virtual SerializableObjectLayerResult<XPObjectStubCollection> LoadCollectionObjects(XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject) {
            XPClassInfo classInfo = FindClass(ownerObject.ClassName);
            object owner = ParentSession.GetObjectByKey(classInfo, ownerObject.Key);
            var items = owner == null ? Enumerable.Empty<object>() : ((IEnumerable)classInfo.GetMember(refPropertyName).GetValue(owner)).Cast<object>();
            return new SerializableObjectLayerResult<XPObjectStubCollection>(dictionary, new XPObjectStubCollection(items.Select(ToStub)));
        }
        /// <summary>
        /// This stub removes nothing and reports zero objects, whereas XPO's Purge permanently
        /// deletes the objects that are marked as deleted.
        /// </summary>
        public virtual PurgeResult Purge() { return new PurgeResult(0, 0); }
        public virtual SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStub theObject, string[] props) {
            object obj = ParentSession.GetObjectByKey(FindClass(theObject.ClassName), theObject.Key);
            return new SerializableObjectLayerResult<object[]>(dictionary, props.Select(p => obj == null ? null : ParentSession.GetClassInfo(obj).GetMember(p).GetValue(obj)).ToArray());
        }
        public virtual SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStubCollection objects, string property) {
            return new SerializableObjectLayerResult<object[]>(dictionary, objects.Select(s => {
                object obj = ParentSession.GetObjectByKey(FindClass(s.ClassName), s.Key);
                return obj == null ? null : ParentSession.GetClassInfo(obj).GetMember(property).GetValue(obj);
            }).ToArray());
        }
        /// <summary>
        /// Here only new objects count as to be saved, both in this check and in
        /// GetParentObjectsToSave, whereas in XPO a modified object that is already stored is also
        /// among the objects to save.
        /// </summary>
        public virtual bool IsParentObjectToSave(XPDictionaryStub dictionary, XPObjectStub theObject) {
            object obj = theObject.Key == null ? null : ParentSession.GetObjectByKey(FindClass(theObject.ClassName), theObject.Key);
            return obj != null && ParentSession.IsNewObject(obj);
        }
        public virtual bool IsParentObjectToDelete(XPDictionaryStub dictionary, XPObjectStub theObject) {
            object obj = theObject.Key == null ? null : ParentSession.GetObjectByKey(FindClass(theObject.ClassName), theObject.Key);
            return obj != null && ParentSession.IsObjectMarkedDeleted(obj);
        }
        public virtual SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave() {
            var objects = ParentSession.GetObjects(ParentSession.GetClassInfo(typeof(object)), null).Where(ParentSession.IsNewObject);
            return new SerializableObjectLayerResult<XPObjectStubCollection>(new XPDictionaryStub(), new XPObjectStubCollection(objects.Select(ToStub)));
        }
        public virtual SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete() {
            // This stub always gives an empty set, whereas XPO's layer returns the parent
            // session's objects that are marked for deletion.
            return new SerializableObjectLayerResult<XPObjectStubCollection>(new XPDictionaryStub(), new XPObjectStubCollection());
        }
        public virtual string[] GetParentTouchedClassInfos() {
            return ParentSession.GetObjects(ParentSession.GetClassInfo(typeof(object)), null).Where(ParentSession.IsNewObject).Select(o => o.GetType().FullName).Distinct().ToArray();
        }
        public virtual void CreateObjectType(string assemblyName, string typeName) { FindClass(typeName); }
        /// <summary>No commands are known to the in-memory store.</summary>
        public virtual object Do(string command, object args) {
            throw new NotSupportedException(string.Format("The '{0}' command is not supported by this object layer.", command));
        }
    }
    /// <summary>The client side of a serializable layer: a session over it keeps its objects in a local store, which the layer fills with the objects that the server gives for each class asked for.</summary>
    public class SerializableObjectLayerClient : IObjectLayer {
        readonly InMemoryObjectStore store = new InMemoryObjectStore();
        public SerializableObjectLayerClient(ISerializableObjectLayer serializableObjectLayer, XPDictionary dictionary) {
            SerializableObjectLayer = serializableObjectLayer;
            Dictionary = dictionary;
        }
        public ISerializableObjectLayer SerializableObjectLayer { get; private set; }
        public XPDictionary Dictionary { get; private set; }
        public InMemoryObjectStore Store { get { return store; } }
    }

    /// <summary>Decides what a secured session may read and write.</summary>
    public interface ISecurityRule {
        XPClassInfo[] SupportedObjectTypes { get; }
        bool ValidateObjectOnSave(SecurityContext context, object targetObject);
        bool ValidateObjectOnSelect(SecurityContext context, XPClassInfo classInfo, object realObjectOnLoad);
        bool ValidateObjectOnDelete(SecurityContext context, XPClassInfo classInfo, object realObjectOnLoad);
        bool ValidateMemberOnSave(SecurityContext context, XPMemberInfo memberInfo, object targetObject);
        bool GetSelectFilterCriteria(SecurityContext context, XPClassInfo classInfo, out CriteriaOperator criteria);
        bool GetSelectMemberExpression(SecurityContext context, XPClassInfo classInfo, XPMemberInfo memberInfo, out CriteriaOperator expression);
    }
    public interface ISecurityRule2 : ISecurityRule {
        bool IsDoNotSaveMember(SecurityContext securityContext, object theObject, XPMemberInfo memberInfo, object value, object valueOnLoad);
        bool GetMemberExpression(SecurityContext context, XPClassInfo classInfo, XPMemberInfo memberInfo, out CriteriaOperator expression);
    }
    public interface IMemberValueProvider {
        object GetMemberValue(SecurityContext context, XPClassInfo classInfo, XPMemberInfo memberInfo, object targetObject);
    }
    public interface ISecurityRuleProvider {
        ISecurityRule GetRule(XPClassInfo classInfo);
    }
    public interface ISecurityRuleProvider2 : ISecurityRuleProvider { }
    public interface ISecurityCriteriaPatcher {
        CriteriaOperator Process(CriteriaOperator input);
    }
    public class ObjectsLoadedEventArgs : EventArgs {
        public ObjectsLoadedEventArgs(IEnumerable parentObjects) { ParentObjects = parentObjects.Cast<object>().ToList(); }
        public IList<object> ParentObjects { get; private set; }
    }
    /// <summary>What a security rule sees of the secured session: the parent session's classes, criteria parsing and evaluation.</summary>
    public class SecurityContext {
        public SecurityContext(SecuredSessionObjectLayer objectLayer, object genericSecurity, ISecurityRuleProvider securityRuleProvider, object customCriteriaPatcher, Session parentSession) {
            ObjectLayer = objectLayer;
            SecurityRuleProvider = securityRuleProvider;
            ParentSession = parentSession;
        }
        public SecuredSessionObjectLayer ObjectLayer { get; private set; }
        public ISecurityRuleProvider SecurityRuleProvider { get; private set; }
        public Session ParentSession { get; private set; }
        public CriteriaOperator ParseCriteriaOnParentSession(string criteria) { return CriteriaOperator.Parse(criteria); }
        public XPClassInfo GetClassInfo(object targetObject) { return ParentSession.GetClassInfo(targetObject); }
        public bool Fit(XPClassInfo classInfo, CriteriaOperator criteria, object targetObject) {
            return ReferenceEquals(criteria, null) || criteria.Fit(targetObject);
        }
        public bool GetSelectMemberExpression(ISecurityRule rule, XPClassInfo classInfo, XPMemberInfo memberInfo, out CriteriaOperator expression) {
            return rule.GetSelectMemberExpression(this, classInfo, memberInfo, out expression);
        }
        /// <summary>Classes and members of the persistence library itself are never secured.</summary>
        public static bool IsSystemClass(XPClassInfo classInfo) {
            return classInfo == null || classInfo.ClassType == null || classInfo.ClassType.Assembly == typeof(Session).Assembly;
        }
        public static bool IsSystemProperty(XPMemberInfo memberInfo) {
            return memberInfo == null || memberInfo.Name.StartsWith("!") || memberInfo.Name == "GCRecord" || memberInfo.Name == "OptimisticLockField";
        }
    }
    /// <summary>A session layer over a parent session that lets through only what the rules of its provider grant: loaded objects must pass the select rule, and member reads are cached per object.</summary>
    public class SecuredSessionObjectLayer : SessionObjectLayer {
        readonly Dictionary<object, Dictionary<string, bool>> isGrantedCache = new Dictionary<object, Dictionary<string, bool>>();
        public SecuredSessionObjectLayer(bool allowICommandChannelDoWithSecurityContext, Session parentSession, bool throughCommitMode, object genericSecurity, ISecurityRuleProvider securityRuleProvider, object customCriteriaPatcher)
            : base(parentSession) {
            AllowICommandChannelDoWithSecurityContext = allowICommandChannelDoWithSecurityContext;
            ThroughCommitMode = throughCommitMode;
            SecurityRuleProvider = securityRuleProvider;
        }
        public bool AllowICommandChannelDoWithSecurityContext { get; private set; }
        public bool ThroughCommitMode { get; private set; }
        public ISecurityRuleProvider SecurityRuleProvider { get; private set; }
        public event EventHandler<ObjectsLoadedEventArgs> ObjectsLoaded;
        /// <summary>The parent's objects of a class that the class's rule lets be selected; ObjectsLoaded reports them.</summary>
        public IList<object> LoadObjects(XPClassInfo classInfo, CriteriaOperator criteria) {
            ISecurityRule rule = SecurityRuleProvider == null ? null : SecurityRuleProvider.GetRule(classInfo);
            var context = new SecurityContext(this, null, SecurityRuleProvider, null, ParentSession);
            var result = ParentSession.GetObjects(classInfo, criteria).Where(o => rule == null || rule.ValidateObjectOnSelect(context, classInfo, o)).ToList();
            if(ObjectsLoaded != null) ObjectsLoaded(this, new ObjectsLoadedEventArgs(result));
            return result;
        }
        public void SetIsGrantedCache(object targetObject, string memberName, bool isGranted) {
            Dictionary<string, bool> members;
            if(!isGrantedCache.TryGetValue(targetObject, out members)) {
                members = new Dictionary<string, bool>();
                isGrantedCache.Add(targetObject, members);
            }
            members[memberName] = isGranted;
        }
        public bool TryGetIsGrantedCache(object targetObject, string memberName, out bool isGranted) {
            isGranted = false;
            Dictionary<string, bool> members;
            return targetObject != null && isGrantedCache.TryGetValue(targetObject, out members) && members.TryGetValue(memberName, out isGranted);
        }
    }
}

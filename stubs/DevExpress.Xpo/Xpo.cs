// Stand-in for the outside persistence library: sessions and units of work over an in-memory object layer, with class and member metadata.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Helpers;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo.DB.Exceptions {
    public class ObjectNotFoundException : Exception {
        public ObjectNotFoundException(string message) : base(message) { }
    }
}

namespace DevExpress.Xpo.DB {
    public enum AutoCreateOption { None, DatabaseAndSchema, SchemaOnly }
    /// <summary>Committed objects by class, kept in memory for the life of the store.</summary>
    public class InMemoryObjectStore {
        readonly Dictionary<Type, List<object>> objects = new Dictionary<Type, List<object>>();
        int lastKey;
        public IEnumerable<object> GetObjects(Type type) {
            lock(objects) { return objects.Where(p => type.IsAssignableFrom(p.Key)).SelectMany(p => p.Value).ToList(); }
        }
        public void Store(object obj) {
            lock(objects) {
                List<object> list;
                if(!objects.TryGetValue(obj.GetType(), out list)) {
                    list = new List<object>();
                    objects.Add(obj.GetType(), list);
                }
                if(!list.Contains(obj)) list.Add(obj);
            }
        }
        public void Remove(object obj) {
            lock(objects) {
                List<object> list;
                if(objects.TryGetValue(obj.GetType(), out list)) list.Remove(obj);
            }
        }
        public bool Contains(object obj) {
            lock(objects) {
                List<object> list;
                return objects.TryGetValue(obj.GetType(), out list) && list.Contains(obj);
            }
        }
        public int NextKey() { return System.Threading.Interlocked.Increment(ref lastKey); }
    }
}

namespace DevExpress.Xpo.Logger {
    /// <summary>Receives one line for each change that a session commits.</summary>
    public static class SessionLog {
        public static event EventHandler<SessionLogEventArgs> Entry;
        internal static void Write(string message) {
            var handler = Entry;
            if(handler != null) handler(null, new SessionLogEventArgs(message));
        }
    }
    public class SessionLogEventArgs : EventArgs {
        public SessionLogEventArgs(string message) { Message = message; }
        public string Message { get; private set; }
    }
}

namespace DevExpress.Xpo.Helpers {
    public interface ISessionProvider {
        Session Session { get; }
    }
}

namespace DevExpress.Xpo.Exceptions {
    /// <summary>Raised when the object layer's security refuses an operation.</summary>
    public class ObjectLayerSecurityException : Exception {
        public ObjectLayerSecurityException(string message) : base(message) { }
    }
}

namespace DevExpress.Xpo.Metadata {
    /// <summary>Converts a member's value to and from its stored form.</summary>
    public abstract class ValueConverter {
        public abstract Type StorageType { get; }
        public abstract object ConvertToStorageType(object value);
        public abstract object ConvertFromStorageType(object value);
    }
    /// <summary>Attributes of a class or member.</summary>
    public abstract class XPTypeInfo {
        protected abstract IEnumerable<Attribute> GetAttributes();
        public Attribute FindAttributeInfo(Type attributeType) {
            return GetAttributes().FirstOrDefault(a => attributeType.IsInstanceOfType(a));
        }
        public bool HasAttribute(Type attributeType) { return FindAttributeInfo(attributeType) != null; }
    }
    public partial class XPClassInfo : XPTypeInfo {
        readonly List<XPMemberInfo> members;
        internal XPClassInfo(XPDictionary dictionary, Type classType) {
            ClassType = classType;
            Dictionary = dictionary;
            members = classType.GetProperties(BindingFlags.Public | BindingFlags.Instance)
                .Where(p => p.GetIndexParameters().Length == 0 && p.DeclaringType != typeof(XPBaseObject))
                .Select(p => new XPMemberInfo(this, p)).ToList();
        }
        public Type ClassType { get; private set; }
        public XPDictionary Dictionary { get; private set; }
        public string FullName { get { return ClassType.FullName; } }
        public IEnumerable<XPMemberInfo> Members { get { return members; } }
        public XPMemberInfo FindMember(string name) { return members.FirstOrDefault(m => m.Name == name); }
        public XPMemberInfo KeyProperty {
            get { return members.FirstOrDefault(m => m.IsKey) ?? FindMember("Oid"); }
        }
        protected override IEnumerable<Attribute> GetAttributes() { return ClassType.GetCustomAttributes(true).Cast<Attribute>(); }
        public override string ToString() { return FullName; }
    }
    public partial class XPMemberInfo : XPTypeInfo {
        readonly PropertyInfo property;
        internal XPMemberInfo(XPClassInfo owner, PropertyInfo property) { Owner = owner; this.property = property; }
        public XPClassInfo Owner { get; private set; }
        public string Name { get { return property.Name; } }
        public Type MemberType { get { return property.PropertyType; } }
        public bool IsKey { get { return HasAttribute(typeof(KeyAttribute)); } }
        /// <summary>A collection of persistent objects: a generic collection whose element type is a persistent class.</summary>
        public bool IsCollection { get { return CollectionElementType != null; } }
        public XPClassInfo CollectionElementType {
            get {
                if(property.PropertyType == typeof(string) || !typeof(IEnumerable).IsAssignableFrom(property.PropertyType)) return null;
                Type element = property.PropertyType.IsGenericType ? property.PropertyType.GetGenericArguments()[0] : null;
                return element != null && !element.IsValueType && element != typeof(string) ? Owner.Dictionary.GetClassInfo(element) : null;
            }
        }
        public object GetValue(object obj) { return property.GetValue(obj, null); }
        public void SetValue(object obj, object value) { property.SetValue(obj, value, null); }
        protected override IEnumerable<Attribute> GetAttributes() { return property.GetCustomAttributes(true).Cast<Attribute>(); }
        public override string ToString() { return Name; }
    }
    public partial class XPDictionary {
        readonly Dictionary<Type, XPClassInfo> classes = new Dictionary<Type, XPClassInfo>();
        public XPClassInfo GetClassInfo(Type type) {
            lock(classes) {
                XPClassInfo info;
                if(!classes.TryGetValue(type, out info)) {
                    info = new XPClassInfo(this, type);
                    classes.Add(type, info);
                }
                return info;
            }
        }
        public XPClassInfo GetClassInfo(object obj) { return GetClassInfo(obj.GetType()); }
    }
}

namespace DevExpress.Xpo {
    public interface IXPClassInfoProvider {
        XPClassInfo ClassInfo { get; }
    }
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public sealed class KeyAttribute : Attribute {
        public KeyAttribute() { }
        public KeyAttribute(bool autoGenerate) { AutoGenerate = autoGenerate; }
        public bool AutoGenerate { get; private set; }
    }
    public interface IObjectLayer {
        InMemoryObjectStore Store { get; }
        XPDictionary Dictionary { get; }
    }
    /// <summary>The layer over the store itself.</summary>
    public class SimpleObjectLayer : IObjectLayer {
        public SimpleObjectLayer() : this(new InMemoryObjectStore(), new XPDictionary()) { }
        public SimpleObjectLayer(InMemoryObjectStore store, XPDictionary dictionary) { Store = store; Dictionary = dictionary; }
        public InMemoryObjectStore Store { get; private set; }
        public XPDictionary Dictionary { get; private set; }
    }
    /// <summary>A layer that works through another session (nested sessions).</summary>
    public class SessionObjectLayer : IObjectLayer {
        public SessionObjectLayer(Session parentSession) { ParentSession = parentSession; }
        public Session ParentSession { get; private set; }
        public InMemoryObjectStore Store { get { return ParentSession.ObjectLayer.Store; } }
        public XPDictionary Dictionary { get { return ParentSession.ObjectLayer.Dictionary; } }
    }
    /// <summary>Loads, creates and deletes objects of one object layer; changes reach the store when saved.</summary>
    public partial class Session : Component {
        readonly List<object> newObjects = new List<object>();
        readonly List<object> deletedObjects = new List<object>();
        public Session(IObjectLayer layer) { ObjectLayer = layer; }
        public IObjectLayer ObjectLayer { get; private set; }
        public XPDictionary Dictionary { get { return ObjectLayer.Dictionary; } }
        public XPClassInfo GetClassInfo(Type type) { return Dictionary.GetClassInfo(type); }
        public XPClassInfo GetClassInfo(object obj) { return Dictionary.GetClassInfo(obj); }
        internal void RegisterNew(object obj) { if(!newObjects.Contains(obj)) newObjects.Add(obj); }
        /// <summary>Marks an object that the store does not hold yet to be written on commit.</summary>
        public void Save(object obj) { if(!ObjectLayer.Store.Contains(obj)) RegisterNew(obj); }
        public bool IsNewObject(object obj) { return newObjects.Contains(obj); }
        public bool IsObjectMarkedDeleted(object obj) { return deletedObjects.Contains(obj); }
        public bool Contains(object obj) { return newObjects.Contains(obj) || ObjectLayer.Store.Contains(obj); }
        public bool HasChanges { get { return newObjects.Count > 0 || deletedObjects.Count > 0; } }
        public IEnumerable<object> GetObjects(XPClassInfo classInfo, CriteriaOperator criteria) {
            return ObjectLayer.Store.GetObjects(classInfo.ClassType)
                .Concat(newObjects.Where(o => classInfo.ClassType.IsInstanceOfType(o)))
                .Where(o => !deletedObjects.Contains(o) && (ReferenceEquals(criteria, null) || criteria.Fit(o))).ToList();
        }
        /// <summary>
        /// Before commit, the result includes objects registered as new and leaves out objects
        /// marked deleted. XPO's FindObject, by default, evaluates criteria against the store as it
        /// was before the transaction.
        /// </summary>
        public object FindObject(Type type, CriteriaOperator criteria) {
            return GetObjects(GetClassInfo(type), criteria).FirstOrDefault();
        }
        public object GetKeyValue(object obj) {
            XPMemberInfo key = GetClassInfo(obj).KeyProperty;
            return key != null ? key.GetValue(obj) : null;
        }
        public object GetObjectByKey(XPClassInfo classInfo, object key) {
            return GetObjects(classInfo, null).FirstOrDefault(o => Equals(GetKeyValue(o), key));
        }
        public object GetObjectByKey(Type type, object key) { return GetObjectByKey(GetClassInfo(type), key); }
        public void Delete(object obj) {
            if(newObjects.Remove(obj)) return;
            if(!deletedObjects.Contains(obj)) deletedObjects.Add(obj);
        }
        /// <summary>Writes new objects (giving auto-generated keys) and deletions to the store.</summary>
        public virtual void CommitTransaction() {
            // Only new objects and deletions are written. This stub records no changes to objects
            // the store already holds, so it never issues updates, unlike XPO, which also saves
            // modified persistent objects on commit.
            foreach(object obj in newObjects) {
                OnObjectSaving(obj);
                XPMemberInfo key = GetClassInfo(obj).KeyProperty;
                // Any int key that is still 0 gets the next value of one counter shared by every
                // class in the store, whatever the KeyAttribute's AutoGenerate says. XPO generates
                // a key only for a key marked to auto-generate. For example, after keys 1 and 2
                // have been given, a new object of any class gets 3.
                if(key != null && key.MemberType == typeof(int) && (int)key.GetValue(obj) == 0) key.SetValue(obj, ObjectLayer.Store.NextKey());
                ObjectLayer.Store.Store(obj);
                OnObjectSaved(obj);
                Logger.SessionLog.Write("Saved " + obj.GetType().Name + " " + GetKeyValue(obj));
            }
            foreach(object obj in deletedObjects) {
                ObjectLayer.Store.Remove(obj);
                Logger.SessionLog.Write("Deleted " + obj.GetType().Name + " " + GetKeyValue(obj));
            }
            newObjects.Clear();
            deletedObjects.Clear();
        }
        public void RollbackTransaction() {
            newObjects.Clear();
            deletedObjects.Clear();
        }
        /// <summary>Loads the objects that the listed members of the given objects refer to; in memory they are already there.</summary>
        public void PreFetch(XPClassInfo classInfo, IEnumerable objects, params string[] propertyNames) {
            foreach(object obj in objects) {
                foreach(string path in propertyNames) Data.Helpers.PropertyPathReader.GetValue(obj, path.Split('.')[0]);
            }
        }
    }
    public class UnitOfWork : Session {
        public UnitOfWork(IObjectLayer layer) : base(layer) { }
        public void CommitChanges() { CommitTransaction(); }
    }
    /// <summary>A persistent object: it belongs to a session, which saves it.</summary>
    public abstract class XPBaseObject : IXPSimpleObject {
        protected XPBaseObject(Session session) {
            Session = session;
            if(session != null) session.RegisterNew(this);
        }
        [Browsable(false)]
        public Session Session { get; private set; }
        [Browsable(false)]
        public XPClassInfo ClassInfo { get { return Session.GetClassInfo(this); } }
        public object GetMemberValue(string propertyName) {
            XPMemberInfo member = ClassInfo.FindMember(propertyName);
            if(member == null) throw new ArgumentException(string.Format("The '{0}' class has no '{1}' member.", GetType().Name, propertyName));
            return member.GetValue(this);
        }
        public void SetMemberValue(string propertyName, object value) {
            ClassInfo.FindMember(propertyName).SetValue(this, value);
        }
        /// <summary>
        /// This registers the object as new even when the store already holds it, unlike
        /// Session.Save, and XPO's Save hands the object to its session's Save. On commit, Store
        /// skips an object it already holds, but the object still goes through the key step and is
        /// logged as saved.
        /// </summary>
        public void Save() { Session.RegisterNew(this); }
        public void Delete() { Session.Delete(this); }
    }
    /// <summary>A persistent object with an integer key that the store gives on first save.</summary>
    public abstract class XPObject : XPBaseObject {
        protected XPObject(Session session) : base(session) { }
        [Key(true)]
        public int Oid { get; set; }
    }
}

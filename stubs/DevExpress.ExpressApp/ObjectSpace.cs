// Stand-in for the outside framework's object spaces: IObjectSpace over a persistence session, typed-list proxies and property descriptors.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.DC;
using DevExpress.Xpo;
using DevExpress.Xpo.Metadata;

namespace DevExpress.ExpressApp {
    /// <summary>A unit of work of the UI: creates, finds and deletes objects and commits them together.</summary>
    public partial interface IObjectSpace : IDisposable {
        ITypesInfo TypesInfo { get; }
        bool IsModified { get; }
        bool IsDisposed { get; }
        event EventHandler Disposed;
        event EventHandler Committed;
        T CreateObject<T>();
        object CreateObject(Type type);
        T FindObject<T>(CriteriaOperator criteria);
        object FindObject(Type type, CriteriaOperator criteria);
        IList GetObjects(Type type, CriteriaOperator criteria);
        IList<T> GetObjects<T>();
        object GetObjectByKey(Type type, object key);
        object GetKeyValue(object obj);
        bool IsNewObject(object obj);
        bool Contains(object obj);
        bool CanInstantiate(Type type);
        void Delete(object obj);
        void CommitChanges();
        void Rollback();
    }
    public partial interface IObjectSpaceProvider {
        IObjectSpace CreateObjectSpace();
    }
}

namespace DevExpress.ExpressApp.Xpo {
    public delegate UnitOfWork CreateUnitOfWorkHandler();
    /// <summary>The persistence metadata that the framework's types info is joined with.</summary>
    public interface IXpoTypeInfoSource {
        XPDictionary XPDictionary { get; }
    }
    public static partial class XpoTypesInfoHelper {
        static IXpoTypeInfoSource source;
        public static IXpoTypeInfoSource GetXpoTypeInfoSource() {
            // The source is made once, over a new empty XPDictionary, and shared by every later
            // caller. In XAF the source is the one registered with the types info, so its
            // dictionary describes the application's persistent classes.
            if(source == null) source = new DC.Xpo.XpoTypeInfoSource(new XPDictionary());
            return source;
        }
    }
    /// <summary>An object space over a unit of work that the handler makes.</summary>
    public partial class XPObjectSpace : IObjectSpace {
        UnitOfWork session;
        public XPObjectSpace(ITypesInfo typesInfo, IXpoTypeInfoSource xpoTypeInfoSource, CreateUnitOfWorkHandler createUnitOfWorkDelegate) {
            TypesInfo = typesInfo;
            XpoTypeInfoSource = xpoTypeInfoSource;
            session = createUnitOfWorkDelegate();
        }
        public ITypesInfo TypesInfo { get; private set; }
        public IXpoTypeInfoSource XpoTypeInfoSource { get; private set; }
        public Session Session { get { return session; } }
        /// <summary>
        /// IsModified in this stub only reflects the unit of work's pending changes, whereas in XAF
        /// the object space keeps its own flag that SetModified and object changes also set.
        /// </summary>
        public bool IsModified { get { return session.HasChanges; } }
        public bool IsDisposed { get; private set; }
        public event EventHandler Disposed;
        public event EventHandler Committed;
        public bool CanInstantiate(Type type) { return type != null && !type.IsAbstract && !type.IsInterface && TypesInfo.FindTypeInfo(type).IsPersistent; }
        public T CreateObject<T>() { return (T)CreateObject(typeof(T)); }
        /// <summary>Persistent objects take the session in their constructor; plain classes are saved to it.</summary>
        public object CreateObject(Type type) {
            object obj = type.GetConstructor(new[] { typeof(Session) }) != null ? Activator.CreateInstance(type, session) : Activator.CreateInstance(type);
            session.Save(obj);
            return obj;
        }
        public T FindObject<T>(CriteriaOperator criteria) { return (T)FindObject(typeof(T), criteria); }
        public object FindObject(Type type, CriteriaOperator criteria) { return session.FindObject(type, criteria); }
        /// <summary>
        /// This stub returns a plain list copied when the call is made. XAF returns a collection
        /// that stays bound to the object space.
        /// </summary>
        public IList GetObjects(Type type, CriteriaOperator criteria) { return session.GetObjects(session.GetClassInfo(type), criteria).ToList(); }
        public IList<T> GetObjects<T>() { return GetObjects(typeof(T), null).Cast<T>().ToList(); }
        public object GetObjectByKey(Type type, object key) { return session.GetObjectByKey(type, key); }
        public object GetKeyValue(object obj) { return session.GetKeyValue(obj); }
        public bool IsNewObject(object obj) { return session.IsNewObject(obj); }
        public bool Contains(object obj) { return session.Contains(obj); }
        public void Delete(object obj) { session.Delete(obj); }
        public void CommitChanges() {
            // In this stub the object space checks required members itself before the commit, and
            // only on objects that are still new. In XAF, validation on commit comes from the
            // Validation module, which checks the objects being saved.
            DevExpress.Persistent.Validation.RuleRequiredFieldAttribute.Validate(session.GetObjects(session.GetClassInfo(typeof(object)), null).Where(o => session.IsNewObject(o)));
            session.CommitChanges();
            if(Committed != null) Committed(this, EventArgs.Empty);
        }
        public void Rollback() { session.RollbackTransaction(); }
        public virtual void Dispose() {
            if(IsDisposed) return;
            IsDisposed = true;
            session.Dispose();
            if(Disposed != null) Disposed(this, EventArgs.Empty);
        }
    }
    public partial class XPObjectSpaceProvider : IObjectSpaceProvider {
        public XPObjectSpaceProvider(IObjectLayer objectLayer) { ObjectLayer = objectLayer; }
        public IObjectLayer ObjectLayer { get; private set; }
        public IObjectSpace CreateObjectSpace() {
            IObjectLayer layer = ObjectLayer;
            return new XPObjectSpace(XafTypesInfo.Instance, XpoTypesInfoHelper.GetXpoTypeInfoSource(), () => new UnitOfWork(layer));
        }
    }
}

namespace DevExpress.ExpressApp.DC.Xpo {
    public partial class XpoTypeInfoSource : DevExpress.ExpressApp.Xpo.IXpoTypeInfoSource {
        public XpoTypeInfoSource(XPDictionary dictionary) { XPDictionary = dictionary; }
        public XPDictionary XPDictionary { get; private set; }
    }
}

namespace DevExpress.Persistent.Validation {
    /// <summary>The member must have a value (a non-empty string) before its object is committed.</summary>
    [AttributeUsage(AttributeTargets.Property)]
    public sealed partial class RuleRequiredFieldAttribute : Attribute {
        /// <summary>
        /// This stub throws at the first empty member it meets. XAF's validation gathers every
        /// broken rule into one result before throwing.
        /// </summary>
        public static void Validate(IEnumerable<object> objects) {
            foreach(object obj in objects) {
                foreach(var property in obj.GetType().GetProperties().Where(p => p.IsDefined(typeof(RuleRequiredFieldAttribute), true))) {
                    object value = property.GetValue(obj, null);
                    if(value == null || (value is string && ((string)value).Length == 0)) {
                        throw new ValidationException(string.Format("\"{0}\" must not be empty ({1}).", property.Name, obj.GetType().Name));
                    }
                }
            }
        }
    }
    public class ValidationException : Exception {
        public ValidationException(string message) : base(message) { }
    }
}

namespace DevExpress.ExpressApp.DC {
    /// <summary>Describes one member of a type through its member info; the attributes are the member's own.</summary>
    public class XafPropertyDescriptor : PropertyDescriptor {
        public XafPropertyDescriptor(IMemberInfo memberInfo, string name)
            : base(name, memberInfo.FindAttributes<Attribute>().ToArray()) {
            MemberInfo = memberInfo;
        }
        public IMemberInfo MemberInfo { get; private set; }
        public override Type ComponentType { get { return MemberInfo.Owner.Type; } }
        public override Type PropertyType { get { return MemberInfo.MemberType; } }
        public override bool IsReadOnly { get { return MemberInfo.IsReadOnly; } }
        public override object GetValue(object component) { return component == null ? null : MemberInfo.GetValue(component); }
        public override void SetValue(object component, object value) { MemberInfo.SetValue(component, value); OnValueChanged(component, EventArgs.Empty); }
        public override bool CanResetValue(object component) { return false; }
        public override void ResetValue(object component) { }
        public override bool ShouldSerializeValue(object component) { return false; }
    }
    /// <summary>The descriptors of a type's visible members, made by CreatePropertyDescriptorCore.</summary>
    public class XafPropertyDescriptorCollection : PropertyDescriptorCollection {
        public XafPropertyDescriptorCollection(ITypeInfo typeInfo) : base(null) {
            TypeInfo = typeInfo;
            foreach(IMemberInfo member in typeInfo.Members.Where(m => m.IsVisible)) Add(CreatePropertyDescriptorCore(member, member.Name));
        }
        public ITypeInfo TypeInfo { get; private set; }
        protected virtual XafPropertyDescriptor CreatePropertyDescriptorCore(IMemberInfo memberInfo, string name) {
            return new XafPropertyDescriptor(memberInfo, name);
        }
    }
    /// <summary>A typed list over a collection of objects of one type, for binding.</summary>
    public class ProxyCollection : IList, ITypedList {
        readonly IList items;
        XafPropertyDescriptorCollection properties;
        public ProxyCollection(IObjectSpace objectSpace, ITypeInfo typeInfo, object collection) {
            ObjectSpace = objectSpace;
            TypeInfo = typeInfo;
            items = collection as IList ?? (collection is IEnumerable ? ((IEnumerable)collection).Cast<object>().ToList() : new List<object>());
        }
        public IObjectSpace ObjectSpace { get; private set; }
        public ITypeInfo TypeInfo { get; private set; }
        protected virtual XafPropertyDescriptorCollection CreatePropertyDescriptorCollection(ITypeInfo pdcTypeInfo) {
            return new XafPropertyDescriptorCollection(pdcTypeInfo);
        }
        public PropertyDescriptorCollection GetItemProperties(PropertyDescriptor[] listAccessors) {
            if(properties == null) properties = CreatePropertyDescriptorCollection(TypeInfo);
            return properties;
        }
        public string GetListName(PropertyDescriptor[] listAccessors) { return TypeInfo.Name; }
        public object this[int index] { get { return items[index]; } set { items[index] = value; } }
        public bool IsReadOnly { get { return items.IsReadOnly; } }
        public bool IsFixedSize { get { return items.IsFixedSize; } }
        public int Count { get { return items.Count; } }
        public object SyncRoot { get { return items.SyncRoot; } }
        public bool IsSynchronized { get { return false; } }
        public int Add(object value) { return items.Add(value); }
        public void Clear() { items.Clear(); }
        public bool Contains(object value) { return items.Contains(value); }
        public int IndexOf(object value) { return items.IndexOf(value); }
        public void Insert(int index, object value) { items.Insert(index, value); }
        public void Remove(object value) { items.Remove(value); }
        public void RemoveAt(int index) { items.RemoveAt(index); }
        public void CopyTo(Array array, int index) { items.CopyTo(array, index); }
        public IEnumerator GetEnumerator() { return items.GetEnumerator(); }
    }
}

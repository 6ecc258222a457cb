// Stand-in for the outside framework's type and member metadata: read by reflection, with attributes that code may add at run time.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;

namespace DevExpress.ExpressApp.DC {
    public interface IBaseInfo {
        T FindAttribute<T>() where T : Attribute;
        IEnumerable<T> FindAttributes<T>() where T : Attribute;
        void AddAttribute(Attribute attribute);
    }
    public partial interface ITypeInfo : IBaseInfo {
        Type Type { get; }
        string Name { get; }
        string FullName { get; }
        bool IsInterface { get; }
        bool IsPersistent { get; }
        bool IsDomainComponent { get; }
        IMemberInfo KeyMember { get; }
        IEnumerable<IMemberInfo> Members { get; }
        IMemberInfo FindMember(string name);
    }
    public partial interface IMemberInfo : IBaseInfo {
        string Name { get; }
        Type MemberType { get; }
        ITypeInfo Owner { get; }
        bool IsVisible { get; }
        bool IsReadOnly { get; }
        bool IsKey { get; }
        object GetValue(object obj);
        void SetValue(object obj, object value);
    }
    public interface ITypesInfo {
        ITypeInfo FindTypeInfo(Type type);
        ITypeInfo FindTypeInfo(string typeName);
        void RegisterEntity(Type type);
        IEnumerable<ITypeInfo> PersistentTypes { get; }
    }
    abstract class BaseInfo : IBaseInfo {
        readonly List<Attribute> added = new List<Attribute>();
        protected abstract IEnumerable<Attribute> GetDeclaredAttributes();
        IEnumerable<Attribute> Attributes { get { return added.Concat(GetDeclaredAttributes()); } }
        public T FindAttribute<T>() where T : Attribute { return Attributes.OfType<T>().FirstOrDefault(); }
        public IEnumerable<T> FindAttributes<T>() where T : Attribute { return Attributes.OfType<T>().ToList(); }
        public void AddAttribute(Attribute attribute) { added.Insert(0, attribute); }
    }
    sealed partial class ReflectionTypeInfo : BaseInfo, ITypeInfo {
        readonly TypesInfo owner;
        List<IMemberInfo> members;
        public ReflectionTypeInfo(TypesInfo owner, Type type) { this.owner = owner; Type = type; }
        public Type Type { get; private set; }
        public string Name { get { return Type.Name; } }
        public string FullName { get { return Type.FullName; } }
        public bool IsInterface { get { return Type.IsInterface; } }
        /// <summary>
        /// A type counts as persistent here only after RegisterEntity sets this flag; in the
        /// framework, persistence comes from the entity stores that know the type, not from a flag
        /// alone.
        /// </summary>
        public bool IsPersistent { get; internal set; }
        public bool IsDomainComponent { get { return Type.IsDefined(typeof(DomainComponentAttribute), false); } }
        protected override IEnumerable<Attribute> GetDeclaredAttributes() {
            // An interface's attributes count for the classes that implement it, as for domain components.
            return Type.GetCustomAttributes(true).Cast<Attribute>()
                .Concat(Type.GetInterfaces().SelectMany(i => i.GetCustomAttributes(false).Cast<Attribute>()));
        }
        public IEnumerable<IMemberInfo> Members {
            get {
                if(members == null) {
                    var properties = new List<PropertyInfo>(Type.GetProperties(BindingFlags.Public | BindingFlags.Instance));
                    if(Type.IsInterface) properties.AddRange(Type.GetInterfaces().SelectMany(i => i.GetProperties()));
                    members = properties.Where(p => p.GetIndexParameters().Length == 0)
                        .GroupBy(p => p.Name).Select(g => (IMemberInfo)new ReflectionMemberInfo(this, g.First())).ToList();
                }
                return members;
            }
        }
        public IMemberInfo FindMember(string name) { return Members.FirstOrDefault(m => m.Name == name); }
        /// <summary>The member marked with a Key attribute, else one named Oid, ID or Id.</summary>
        public IMemberInfo KeyMember {
            get {
                return Members.FirstOrDefault(m => m.IsKey)
                    ?? Members.FirstOrDefault(m => m.Name == "Oid") ?? Members.FirstOrDefault(m => m.Name == "ID" || m.Name == "Id");
            }
        }
        public override string ToString() { return FullName; }
    }
    sealed partial class ReflectionMemberInfo : BaseInfo, IMemberInfo {
        readonly PropertyInfo property;
        public ReflectionMemberInfo(ITypeInfo owner, PropertyInfo property) { Owner = owner; this.property = property; }
        public string Name { get { return property.Name; } }
        public Type MemberType { get { return property.PropertyType; } }
        public ITypeInfo Owner { get; private set; }
        protected override IEnumerable<Attribute> GetDeclaredAttributes() { return property.GetCustomAttributes(true).Cast<Attribute>(); }
        public bool IsVisible {
            get {
                var browsable = FindAttribute<BrowsableAttribute>();
                return browsable == null || browsable.Browsable;
            }
        }
        public bool IsReadOnly { get { return !property.CanWrite; } }
        public bool IsKey { get { return FindAttributes<Attribute>().Any(a => a.GetType().Name == "KeyAttribute"); } }
        public object GetValue(object obj) { return property.GetValue(obj, null); }
        public void SetValue(object obj, object value) { property.SetValue(obj, value, null); }
        public override string ToString() { return Name; }
    }
    /// <summary>Type metadata made on demand by reflection; entity types are registered by the application.</summary>
    public partial class TypesInfo : ITypesInfo {
        readonly Dictionary<Type, ReflectionTypeInfo> infos = new Dictionary<Type, ReflectionTypeInfo>();
        public ITypeInfo FindTypeInfo(Type type) {
            if(type == null) return null;
            lock(infos) {
                ReflectionTypeInfo info;
                if(!infos.TryGetValue(type, out info)) {
                    info = new ReflectionTypeInfo(this, type);
                    infos.Add(type, info);
                }
                return info;
            }
        }
        public ITypeInfo FindTypeInfo(string typeName) {
            lock(infos) {
                var known = infos.Values.FirstOrDefault(i => i.FullName == typeName);
                if(known != null) return known;
            }
            Type type = AppDomain.CurrentDomain.GetAssemblies().Select(a => a.GetType(typeName, false)).FirstOrDefault(t => t != null);
            return FindTypeInfo(type);
        }
        public void RegisterEntity(Type type) {
            ((ReflectionTypeInfo)FindTypeInfo(type)).IsPersistent = true;
        }
        public IEnumerable<ITypeInfo> PersistentTypes {
            get { lock(infos) { return infos.Values.Where(i => i.IsPersistent).Cast<ITypeInfo>().ToList(); } }
        }
    }
}

namespace DevExpress.ExpressApp {
    public static class XafTypesInfo {
        static DC.ITypesInfo instance;
        public static DC.ITypesInfo Instance {
            get {
                if(instance == null) instance = new DC.TypesInfo();
                return instance;
            }
        }
        public static void Reset() { instance = null; }
    }
}

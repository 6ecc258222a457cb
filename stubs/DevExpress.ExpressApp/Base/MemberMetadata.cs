// Stand-in for the outside framework's member metadata as the security fragment reads it: associations, lists, member paths and entity stores.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;

namespace DevExpress.ExpressApp.DC {
    /// <summary>A source of entity types (e.g. the persistence library's classes) that the types info is joined with.</summary>
    public interface IEntityStore {
        IEnumerable<Type> RegisteredEntities { get; }
        Type GetOriginalType(Type type);
    }
    public partial interface ITypeInfo {
        ITypeInfo Base { get; }
    }
    public partial interface IMemberInfo {
        bool IsProperty { get; }
        bool IsPersistent { get; }
        bool IsAssociation { get; }
        bool IsAggregated { get; }
        bool IsList { get; }
        Type ListElementType { get; }
        ITypeInfo ListElementTypeInfo { get; }
        ITypeInfo MemberTypeInfo { get; }
        IMemberInfo AssociatedMemberInfo { get; }
        IList<IMemberInfo> GetPath();
    }
    sealed partial class ReflectionTypeInfo {
        public ITypeInfo Base { get { return Type.BaseType == null ? null : owner.FindTypeInfo(Type.BaseType); } }
    }
    sealed partial class ReflectionMemberInfo {
        Attribute FindByName(string name) { return FindAttributes<Attribute>().FirstOrDefault(a => a.GetType().Name == name); }
        public bool IsProperty { get { return true; } }
        /// <summary>Members of persistent classes are persistent unless marked NonPersistent; members of other classes are not.</summary>
        public bool IsPersistent { get { return Owner.IsPersistent && FindByName("NonPersistentAttribute") == null && property.CanWrite || FindByName("PersistentAttribute") != null; } }
        public bool IsAssociation { get { return FindByName("AssociationAttribute") != null; } }
        public bool IsAggregated { get { return FindByName("AggregatedAttribute") != null; } }
        public bool IsList { get { return ListElementType != null; } }
        public Type ListElementType {
            get {
                Type type = property.PropertyType;
                if(type == typeof(string) || !typeof(IEnumerable).IsAssignableFrom(type)) return null;
                if(type.IsArray) return type.GetElementType();
                Type generic = type.GetInterfaces().Concat(new[] { type }).FirstOrDefault(i => i.IsGenericType && i.GetGenericTypeDefinition() == typeof(IEnumerable<>));
                return generic != null ? generic.GetGenericArguments()[0] : typeof(object);
            }
        }
        public ITypeInfo ListElementTypeInfo { get { return ListElementType == null ? null : XafTypesInfo.Instance.FindTypeInfo(ListElementType); } }
        public ITypeInfo MemberTypeInfo { get { return XafTypesInfo.Instance.FindTypeInfo(MemberType); } }
        /// <summary>The member at the other end of the same association: on the related type, a member with an association of the same name that refers back to this owner.</summary>
        public IMemberInfo AssociatedMemberInfo {
            get {
                Attribute association = FindByName("AssociationAttribute");
                if(association == null) return null;
                string name = (string)association.GetType().GetProperty("Name").GetValue(association, null);
                ITypeInfo related = IsList ? ListElementTypeInfo : MemberTypeInfo;
                if(related == null) return null;
                return related.Members.FirstOrDefault(m => {
                    if(m == this) return false;
                    var other = ((ReflectionMemberInfo)m).FindByName("AssociationAttribute");
                    if(other == null || (string)other.GetType().GetProperty("Name").GetValue(other, null) != name) return false;
                    Type back = m.IsList ? m.ListElementType : m.MemberType;
                    return back.IsAssignableFrom(Owner.Type) || Owner.Type.IsAssignableFrom(back);
                });
            }
        }
        /// <summary>
        /// Gives a list holding only this member, unlike XAF, where a member reached through a path
        /// such as Address.City yields each member along that path in order.
        /// </summary>
        public IList<IMemberInfo> GetPath() { return new List<IMemberInfo> { this }; }
    }
    public partial class TypesInfo {
        readonly List<IEntityStore> entityStores = new List<IEntityStore>();
        public void AddEntityStore(IEntityStore store) { if(!entityStores.Contains(store)) entityStores.Add(store); }
        public IEntityStore FindEntityStore(Type storeType) { return entityStores.FirstOrDefault(s => storeType.IsInstanceOfType(s)); }
    }
}

// Stand-in for the outside security system's strategy (built into fragment 028's assembly): the security strategies, the security-system user, role and permission classes the fragment's persistent classes use, and their helpers.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Security.Authentication;
using System.Security.Cryptography;
using System.Text;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Security.Adapters;
using DevExpress.ExpressApp.Security.Strategy;
using DevExpress.Persistent.Base;
using DevExpress.Xpo;

namespace DevExpress.ExpressApp.Security {
    /// <summary>The persistent members of a type, and its default member (the DefaultProperty, else a member called Name).</summary>
    public static class PersistentMembersHelper {
        public static IEnumerable<IMemberInfo> GetPersistentMembers(ITypeInfo typeInfo) {
            if(typeInfo == null) return new IMemberInfo[0];
            return typeInfo.Members.Where(m => m.IsPersistent || m.IsAssociation).ToList();
        }
        public static IEnumerable<string> GetPersistentMembers(Type type) {
            ITypeInfo typeInfo = XafTypesInfo.Instance == null ? null : XafTypesInfo.Instance.FindTypeInfo(type);
            return GetPersistentMembers(typeInfo).Where(m => !m.IsList).Select(m => m.Name).ToList();
        }
        public static bool IsDefaultMember(ITypeInfo typeInfo, IMemberInfo memberInfo) {
            if(typeInfo == null || memberInfo == null) return false;
            var defaultProperty = typeInfo.FindAttribute<DefaultPropertyAttribute>();
            string name = defaultProperty != null ? defaultProperty.Name : "Name";
            return memberInfo.Name == name;
        }
    }
    /// <summary>Called on a new user so that it can join the role a new user gets.</summary>
    public interface ICanInitialize {
        void Initialize(IObjectSpace objectSpace, SecurityStrategyComplex security);
    }
    /// <summary>
    /// A security strategy that logs a user on by name and password, reads the permissions of the user's roles and answers
    /// permission requests through the processors that SelectDataSecurityProvider builds.
    /// </summary>
    public abstract class SecurityStrategy : IDataServerSecurity, IRoleTypeProvider, ISupportSecurityPermissions, ISupportNavigationPermissionsForTypes, ISupportLogonEvent {
        static readonly HashSet<Type> additionalSecuredTypes = new HashSet<Type>();
        readonly StandardAuthenticationSecurity authentication;
        SecuritySystemInfo securitySystemInfo;
        SelectDataSecurityProvider selectDataSecurityProvider;
        ISelectDataSecurity selectDataSecurity;
        protected SecurityStrategy(Type userType, Type roleType) {
            if(userType == null) throw new ArgumentNullException("userType");
            UserType = userType;
            RoleType = roleType;
            // The strategy always builds its own name-and-password authentication for the user
            // type in this stub, while the framework's SecurityStrategyComplex takes the
            // authentication object as a constructor argument.
            authentication = new StandardAuthenticationSecurity(userType);
            AssociationPermissionsMode = AssociationPermissionsMode.Auto;
            UseOptimizedPermissionRequestProcessor = true;
            SupportNavigationPermissionsForTypes = true;
            RolesMergingMode = RolesMergingMode.GrantedInAnyRole;
        }
        /// <summary>Types of the persistence library itself are never secured; other types are when the types info holds them as persistent or they were added.</summary>
        public static bool IsSecuredType(Type type) {
            if(type == null || type.Assembly == typeof(Session).Assembly) return false;
            if(additionalSecuredTypes.Contains(type)) return true;
            ITypeInfo typeInfo = XafTypesInfo.Instance == null ? null : XafTypesInfo.Instance.FindTypeInfo(type);
            return typeInfo != null && typeInfo.IsPersistent;
        }
        public static IEnumerable<Type> GetSecuredTypes() {
            IEnumerable<Type> persistent = XafTypesInfo.Instance == null ? new Type[0] : XafTypesInfo.Instance.PersistentTypes.Select(t => t.Type);
            return persistent.Concat(additionalSecuredTypes).Where(IsSecuredType).Distinct().ToList();
        }
        public static void AddSecuredType(Type type) { additionalSecuredTypes.Add(type); }

        public Type UserType { get; private set; }
        public Type RoleType { get; private set; }
        public AssociationPermissionsMode AssociationPermissionsMode { get; set; }
        public bool UseOptimizedPermissionRequestProcessor { get; set; }
        public bool SupportNavigationPermissionsForTypes { get; set; }
        public RolesMergingMode RolesMergingMode { get; set; }
        public object LogonParameters { get { return authentication.LogonParameters; } }
        public object UserId { get { return authentication.UserId; } }
        public string UserName { get { return authentication.UserName; } }
        public object User { get; private set; }
        public bool IsAuthenticated { get { return authentication.IsAuthenticated; } }
        public bool NeedLogonParameters { get { return true; } }
        public bool IsLogoffEnabled { get { return true; } }
        public event EventHandler<CurrentUserDeletedEventArgs> CurrentUserDeleted;
        public event EventHandler<CustomizeRequestProcessorsEventArgs> CustomizeRequestProcessors;
        public event EventHandler<LoggingOnEventArgs> LoggingOn;
        public event EventHandler<EventArgs> LoggingOff;

        /// <summary>Checks the logon parameters against the users of UserType; an inactive user is refused. Then reads the user's permissions.</summary>
        public virtual void Logon(IObjectSpace objectSpace) {
            authentication.Logon(objectSpace);
            object user = objectSpace.GetObjectByKey(UserType, authentication.UserId);
            var securityUser = user as ISecurityUser;
            if(securityUser != null && !securityUser.IsActive) {
                authentication.Logoff();
                throw new AuthenticationException(string.Format("The '{0}' user account is not active.", securityUser.UserName));
            }
            if(LoggingOn != null) LoggingOn(this, new LoggingOnEventArgs(objectSpace, UserType, authentication.UserId));
            User = user;
            LoadPermissions(objectSpace, user);
        }
        public virtual void Logoff() {
            if(LoggingOff != null) LoggingOff(this, EventArgs.Empty);
            authentication.Logoff();
            User = null;
            securitySystemInfo = null;
            selectDataSecurityProvider = null;
            selectDataSecurity = null;
        }
        /// <summary>Reads the logged-on user again; when it is gone, raises CurrentUserDeleted and logs off.</summary>
        public void ReloadPermissions(IObjectSpace objectSpace) {
            if(!IsAuthenticated) return;
            object user = objectSpace.GetObjectByKey(UserType, UserId);
            if(user == null) {
                string userName = UserName;
                Logoff();
                if(CurrentUserDeleted != null) CurrentUserDeleted(this, new CurrentUserDeletedEventArgs(userName));
                return;
            }
            User = user;
            LoadPermissions(objectSpace, user);
        }
        void LoadPermissions(IObjectSpace objectSpace, object user) {
            securitySystemInfo = new SecuritySystemInfo {
                UserType = UserType,
                AssociationPermissionsMode = AssociationPermissionsMode,
                UseOptimizedPermissionRequestProcessor = UseOptimizedPermissionRequestProcessor,
                SupportNavigationPermissionsForTypes = SupportNavigationPermissionsForTypes,
                RolesMergingMode = RolesMergingMode,
                PermissionsGroupedByRole = GetPermissionsGroupedByRole(user),
                LogonObjectSpace = objectSpace,
                AdapterFacade = new AdapterFacade(IsGrantedAdapter.GetAllAdapterProviders())
            };
            selectDataSecurityProvider = new SelectDataSecurityProvider(securitySystemInfo);
            selectDataSecurityProvider.CustomizeRequestProcessors += (sender, e) => { if(CustomizeRequestProcessors != null) CustomizeRequestProcessors(this, e); };
            selectDataSecurity = selectDataSecurityProvider.CreateSelectDataSecurity();
        }
        /// <summary>A policy user's roles each form a group; an operation-permission provider's own permissions form one group and each child provider (role) another.</summary>
        static IEnumerable<IEnumerable<IOperationPermission>> GetPermissionsGroupedByRole(object user) {
            var policyUser = user as IPermissionPolicyUser;
            if(policyUser != null) return PermissionsExtractor.GetPermissionsGroupedByRole(policyUser);
            var groups = new List<IEnumerable<IOperationPermission>>();
            var provider = user as IOperationPermissionProvider;
            if(provider != null) {
                groups.Add(provider.GetPermissions().ToList());
                foreach(IOperationPermissionProvider child in provider.GetChildren()) {
                    groups.Add(PermissionsExtractor.GetPermissionDictionary(child).GetPermissions<IOperationPermission>().ToList());
                }
            }
            return groups;
        }
        public IEnumerable<IEnumerable<IOperationPermission>> GetSecurityPermissions() {
            return securitySystemInfo == null ? new IEnumerable<IOperationPermission>[0] : securitySystemInfo.PermissionsGroupedByRole;
        }
        /// <summary>A new select-data security for the object space (the logon object space when null); nothing is granted before logon.</summary>
        public ISelectDataSecurity CreateSelectDataSecurity() {
            if(selectDataSecurityProvider == null) throw new InvalidOperationException("The security strategy has no logged-on user.");
            return selectDataSecurityProvider.CreateSelectDataSecurity();
        }
        public ISelectDataSecurity CreateSelectDataSecurity(IObjectSpace objectSpace) {
            if(selectDataSecurityProvider == null) throw new InvalidOperationException("The security strategy has no logged-on user.");
            return selectDataSecurityProvider.CreateSelectDataSecurity(objectSpace);
        }
        public bool IsGranted(IPermissionRequest permissionRequest) {
            return selectDataSecurity != null && selectDataSecurity.IsGranted(permissionRequest);
        }
        public IList<bool> IsGranted(IList<IPermissionRequest> permissionRequests) {
            return permissionRequests.Select(IsGranted).ToList();
        }
    }
    /// <summary>The strategy whose users have roles of RoleType; a new user joins the role NewUserRoleName.</summary>
    public class SecurityStrategyComplex : SecurityStrategy {
        public SecurityStrategyComplex(Type userType, Type roleType) : base(userType, roleType) { NewUserRoleName = "Default"; }
        public string NewUserRoleName { get; set; }
        /// <summary>Lets a new user that supports it join its role.</summary>
        public void InitializeNewUser(IObjectSpace objectSpace, object user) {
            var canInitialize = user as ICanInitialize;
            if(canInitialize != null) canInitialize.Initialize(objectSpace, this);
        }
    }
    /// <summary>Lists the secured types (as their full names) for a target-type property.</summary>
    public class SecurityStrategyTargetTypeConverter : TypeConverter {
        public override bool GetStandardValuesSupported(ITypeDescriptorContext context) { return true; }
        public override bool GetStandardValuesExclusive(ITypeDescriptorContext context) { return true; }
        public override StandardValuesCollection GetStandardValues(ITypeDescriptorContext context) {
            return new StandardValuesCollection(SecurityStrategy.GetSecuredTypes().OrderBy(t => t.FullName).ToList());
        }
        public override bool CanConvertFrom(ITypeDescriptorContext context, Type sourceType) { return sourceType == typeof(string) || base.CanConvertFrom(context, sourceType); }
        public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType) { return destinationType == typeof(string) || base.CanConvertTo(context, destinationType); }
        public override object ConvertFrom(ITypeDescriptorContext context, CultureInfo culture, object value) {
            var name = value as string;
            if(name == null) return base.ConvertFrom(context, culture, value);
            if(name.Length == 0) return null;
            return SecurityStrategy.GetSecuredTypes().FirstOrDefault(t => t.FullName == name) ?? Type.GetType(name, false);
        }
        public override object ConvertTo(ITypeDescriptorContext context, CultureInfo culture, object value, Type destinationType) {
            if(destinationType == typeof(string)) return value == null ? string.Empty : ((Type)value).FullName;
            return base.ConvertTo(context, culture, value, destinationType);
        }
    }
    /// <summary>Stored passwords: a random salt and the SHA-512 of salt and password, both in Base64, joined by '*'.</summary>
    public static class SecurityUserBase {
        public static string GeneratePassword(string password) {
            byte[] salt = new byte[16];
            using(var random = RandomNumberGenerator.Create()) random.GetBytes(salt);
            return Convert.ToBase64String(salt) + "*" + Hash(salt, password ?? string.Empty);
        }
        public static bool ComparePassword(string storedPassword, string password) {
            if(string.IsNullOrEmpty(storedPassword)) return string.IsNullOrEmpty(password);
            string[] parts = storedPassword.Split('*');
            if(parts.Length != 2) return false;
            byte[] salt;
            try { salt = Convert.FromBase64String(parts[0]); }
            catch(FormatException) { return false; }
            return Hash(salt, password ?? string.Empty) == parts[1];
        }
        static string Hash(byte[] salt, string password) {
            byte[] text = Encoding.UTF8.GetBytes(password);
            using(var sha = SHA512.Create()) return Convert.ToBase64String(sha.ComputeHash(salt.Concat(text).ToArray()));
        }
    }
}

namespace DevExpress.ExpressApp.Security.Strategy {
    /// <summary>An object that owns type permission objects (a role).</summary>
    [Persistent("SecuritySystemTypePermissionsObjectOwner")]
    public abstract class SecuritySystemTypePermissionsObjectOwner : XPCustomObject {
        [Key(true), Persistent("Oid"), Browsable(false), MemberDesignTimeVisibility(false)]
        private Guid oid = Guid.NewGuid();
        protected SecuritySystemTypePermissionsObjectOwner(Session session) : base(session) { }
        [PersistentAlias("oid"), Browsable(false)]
        public Guid Oid { get { return oid; } }
        [Association, Aggregated]
        public XPCollection<SecuritySystemTypePermissionObject> TypePermissions {
            get { return GetCollection<SecuritySystemTypePermissionObject>("TypePermissions"); }
        }
    }
    /// <summary>
    /// Keeps the permissions of associated types in step: granting Read or Write on a type grants the same on the types its
    /// association members point to (adding a type permission object for such a type when the role has none).
    /// </summary>
    public class TypeAssociationPermissionsOwnerHelper {
        readonly SecuritySystemRoleBase owner;
        public TypeAssociationPermissionsOwnerHelper(SecuritySystemRoleBase owner) { this.owner = owner; }
        public void FindAndSetAssociationTypePermission(SecuritySystemTypePermissionObject source, string operation, bool value) {
            if(source.TargetType == null || !value || (operation != SecurityOperations.Read && operation != SecurityOperations.Write)) return;
            ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(source.TargetType);
            if(typeInfo == null) return;
            foreach(IMemberInfo member in typeInfo.Members.Where(m => m.IsAssociation)) {
                Type associatedType = member.IsList ? member.ListElementType : member.MemberType;
                if(associatedType == null || associatedType == source.TargetType || !SecurityStrategy.IsSecuredType(associatedType)) continue;
                SecuritySystemTypePermissionObject target = owner.TypePermissions.FirstOrDefault(p => p.TargetType == associatedType);
                if(target == null) {
                    target = new SecuritySystemTypePermissionObject(owner.Session);
                    target.TargetType = associatedType;
                    owner.TypePermissions.Add(target);
                }
                if(operation == SecurityOperations.Read && !target.AllowRead) target.AllowRead = true;
                if(operation == SecurityOperations.Write && !target.AllowWrite) target.AllowWrite = true;
            }
        }
    }
    /// <summary>A role: a name, whether it may do everything, whether it may edit the model, and its type permissions.</summary>
    [Persistent("SecuritySystemRole")]
    public abstract class SecuritySystemRoleBase : SecuritySystemTypePermissionsObjectOwner, ISecurityRole, IOperationPermissionProvider {
        /// <summary>Whether granting Read or Write on a type also grants it on the types its associations point to.</summary>
        public static bool AutoAssociationPermissions = false;
        string name = string.Empty;
        bool isAdministrative;
        bool canEditModel;
        TypeAssociationPermissionsOwnerHelper typeAssociationPermissionsOwnerHelper;
        protected SecuritySystemRoleBase(Session session) : base(session) { }
        public string Name {
            get { return name; }
            set { SetPropertyValue("Name", ref name, value); }
        }
        public bool IsAdministrative {
            get { return isAdministrative; }
            set { SetPropertyValue("IsAdministrative", ref isAdministrative, value); }
        }
        public bool CanEditModel {
            get { return canEditModel; }
            set { SetPropertyValue("CanEditModel", ref canEditModel, value); }
        }
        [Browsable(false)]
        public TypeAssociationPermissionsOwnerHelper TypeAssociationPermissionsOwnerHelper {
            get { return typeAssociationPermissionsOwnerHelper ?? (typeAssociationPermissionsOwnerHelper = new TypeAssociationPermissionsOwnerHelper(this)); }
        }
        /// <summary>The role's marker first, then administration and model rights, then every type permission.</summary>
        protected virtual IEnumerable<IOperationPermission> GetPermissionsCore() {
            var result = new List<IOperationPermission> { new RoleNameOperationPermission(Name) };
            if(IsAdministrative) result.Add(new IsAdministratorPermission());
            if(CanEditModel) result.Add(new ModelOperationPermission());
            foreach(SecuritySystemTypePermissionObject typePermission in TypePermissions) result.AddRange(typePermission.GetPermissions());
            return result;
        }
        protected virtual IEnumerable<IOperationPermissionProvider> GetChildrenCore() { return new IOperationPermissionProvider[0]; }
        IEnumerable<IOperationPermission> IOperationPermissionProvider.GetPermissions() { return GetPermissionsCore(); }
        IEnumerable<IOperationPermissionProvider> IOperationPermissionProvider.GetChildren() { return GetChildrenCore(); }
        /// <summary>Grants the operations (a ';'-separated list) on the type, adding the type permission object if needed.</summary>
        public SecuritySystemTypePermissionObject SetTypePermissions(Type targetType, string operations) {
            SecuritySystemTypePermissionObject permission = TypePermissions.FirstOrDefault(p => p.TargetType == targetType);
            if(permission == null) {
                permission = new SecuritySystemTypePermissionObject(Session);
                permission.TargetType = targetType;
                TypePermissions.Add(permission);
            }
            foreach(string operation in operations.Split(';').Select(o => o.Trim())) {
                switch(operation) {
                    case SecurityOperations.Read: permission.AllowRead = true; break;
                    case SecurityOperations.Write: permission.AllowWrite = true; break;
                    case SecurityOperations.Create: permission.AllowCreate = true; break;
                    case SecurityOperations.Delete: permission.AllowDelete = true; break;
                    case SecurityOperations.Navigate: permission.AllowNavigate = true; break;
                }
            }
            return permission;
        }
    }
    /// <summary>A role with users.</summary>
    [MapInheritance(MapInheritanceType.ParentTable)]
    [System.ComponentModel.DisplayName("Role")]
    public class SecuritySystemRole : SecuritySystemRoleBase {
        public SecuritySystemRole(Session session) : base(session) { }
        [Association("Users-Roles")]
        public XPCollection<SecuritySystemUser> Users {
            get { return GetCollection<SecuritySystemUser>("Users"); }
        }
    }
    /// <summary>The operations granted on members (a comma-separated list) of the owner's type.</summary>
    [Persistent("SecuritySystemMemberPermissionsObject")]
    public class SecuritySystemMemberPermissionsObject : XPCustomObject {
        [Key(true), Persistent("Oid"), Browsable(false), MemberDesignTimeVisibility(false)]
        private Guid oid = Guid.NewGuid();
        public SecuritySystemMemberPermissionsObject(Session session) : base(session) { }
        [PersistentAlias("oid"), Browsable(false)]
        public Guid Oid { get { return oid; } }
        public string Members {
            get { return GetPropertyValue<string>("Members"); }
            set { SetPropertyValue("Members", value); }
        }
        public string Criteria {
            get { return GetPropertyValue<string>("Criteria"); }
            set { SetPropertyValue("Criteria", value); }
        }
        public bool AllowRead {
            get { return GetPropertyValue<bool>("AllowRead"); }
            set { SetPropertyValue("AllowRead", value); }
        }
        public bool AllowWrite {
            get { return GetPropertyValue<bool>("AllowWrite"); }
            set { SetPropertyValue("AllowWrite", value); }
        }
        [Association]
        public SecuritySystemTypePermissionsObjectBase Owner {
            get { return GetPropertyValue<SecuritySystemTypePermissionsObjectBase>("Owner"); }
            set { SetPropertyValue("Owner", value); }
        }
        /// <summary>A member permission for each listed member and allowed operation; with criteria, a criteria member permission.</summary>
        public IEnumerable<IOperationPermission> GetPermissions() {
            var result = new List<IOperationPermission>();
            if(Owner == null || Owner.TargetType == null || string.IsNullOrEmpty(Members)) return result;
            var operations = new List<string>();
            if(AllowRead) operations.Add(SecurityOperations.Read);
            if(AllowWrite) operations.Add(SecurityOperations.Write);
            foreach(string member in Members.Split(MemberPermissionRequestProcessor.Delimiters, StringSplitOptions.RemoveEmptyEntries)) {
                foreach(string operation in operations) {
                    if(string.IsNullOrEmpty(Criteria)) result.Add(new MemberOperationPermission(Owner.TargetType, member, operation));
                    else result.Add(new MemberCriteriaOperationPermission(Owner.TargetType, member, Criteria, operation));
                }
            }
            return result;
        }
    }
    /// <summary>The operations granted on the objects of the owner's type that fit a criteria.</summary>
    [Persistent("SecuritySystemObjectPermissionsObject")]
    public class SecuritySystemObjectPermissionsObject : XPCustomObject {
        [Key(true), Persistent("Oid"), Browsable(false), MemberDesignTimeVisibility(false)]
        private Guid oid = Guid.NewGuid();
        public SecuritySystemObjectPermissionsObject(Session session) : base(session) { }
        [PersistentAlias("oid"), Browsable(false)]
        public Guid Oid { get { return oid; } }
        public string Criteria {
            get { return GetPropertyValue<string>("Criteria"); }
            set { SetPropertyValue("Criteria", value); }
        }
        public bool AllowRead { get { return GetPropertyValue<bool>("AllowRead"); } set { SetPropertyValue("AllowRead", value); } }
        public bool AllowWrite { get { return GetPropertyValue<bool>("AllowWrite"); } set { SetPropertyValue("AllowWrite", value); } }
        public bool AllowDelete { get { return GetPropertyValue<bool>("AllowDelete"); } set { SetPropertyValue("AllowDelete", value); } }
        public bool AllowNavigate { get { return GetPropertyValue<bool>("AllowNavigate"); } set { SetPropertyValue("AllowNavigate", value); } }
        [Association]
        public SecuritySystemTypePermissionsObjectBase Owner {
            get { return GetPropertyValue<SecuritySystemTypePermissionsObjectBase>("Owner"); }
            set { SetPropertyValue("Owner", value); }
        }
        public IEnumerable<IOperationPermission> GetPermissions() {
            var result = new List<IOperationPermission>();
            if(Owner == null || Owner.TargetType == null) return result;
            if(AllowRead) result.Add(new ObjectOperationPermission(Owner.TargetType, Criteria, SecurityOperations.Read));
            if(AllowWrite) result.Add(new ObjectOperationPermission(Owner.TargetType, Criteria, SecurityOperations.Write));
            if(AllowDelete) result.Add(new ObjectOperationPermission(Owner.TargetType, Criteria, SecurityOperations.Delete));
            if(AllowNavigate) result.Add(new ObjectOperationPermission(Owner.TargetType, Criteria, SecurityOperations.Navigate));
            return result;
        }
    }
}

namespace DevExpress.ExpressApp.Security.Strategy.PermissionMatrix {
    /// <summary>A row of the permission matrix: the operations of one type permission object, shown without it.</summary>
    public class TypePermissionMatrixItem : INotifyPropertyChanged {
        SecuritySystemTypePermissionObject source;
        public TypePermissionMatrixItem(SecuritySystemTypePermissionObject source) { this.source = source; }
        public event PropertyChangedEventHandler PropertyChanged;
        public SecuritySystemTypePermissionObject Source {
            get { return source; }
            set {
                source = value;
                if(PropertyChanged != null) PropertyChanged(this, new PropertyChangedEventArgs("Source"));
            }
        }
        public Type TargetType { get { return source == null ? null : source.TargetType; } }
        public bool AllowRead { get { return source != null && source.AllowRead; } }
        public bool AllowWrite { get { return source != null && source.AllowWrite; } }
        public bool AllowCreate { get { return source != null && source.AllowCreate; } }
        public bool AllowDelete { get { return source != null && source.AllowDelete; } }
        public bool AllowNavigate { get { return source != null && source.AllowNavigate; } }
        /// <summary>The source object as the given object space holds it (a new one there when the source is new).</summary>
        public SecuritySystemTypePermissionObject CreateSourceInSpecificObjectSpace(IObjectSpace objectSpace) {
            if(source == null) return objectSpace.CreateObject<SecuritySystemTypePermissionObject>();
            return objectSpace.GetObject(source);
        }
    }
}

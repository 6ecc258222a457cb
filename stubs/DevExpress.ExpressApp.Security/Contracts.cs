// Stand-in for the outside security system's contracts (built into fragment 028's assembly): users and roles, adapters, client/server security and the middle tier's serializable layers.
using System;
using System.Collections.Generic;
using System.ServiceModel;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.Security.ClientServer;
using DevExpress.Xpo;

namespace System.ComponentModel {
    /// <summary>Leaves a member out of the generated help (as DevExpress.DXHelpExcludeAttribute, for files that import System.ComponentModel).</summary>
    [AttributeUsage(AttributeTargets.All)]
    public sealed class DXHelpExcludeAttribute : Attribute {
        public DXHelpExcludeAttribute(bool exclude) { Exclude = exclude; }
        public bool Exclude { get; private set; }
    }
}

namespace DevExpress.Data.Access { }
namespace DevExpress.ExpressApp.DC.Xpo { }
namespace DevExpress.Persistent.Base.Security {
    /// <summary>A user whose logon Windows checks.</summary>
    public interface IAuthenticationActiveDirectoryUser {
        string UserName { get; set; }
    }
}

namespace DevExpress.ExpressApp {
    /// <summary>An exception whose message is meant for the end user.</summary>
    public interface IUserFriendlyException { }
}

namespace DevExpress.ExpressApp.Security {
    public enum SecurityExceptionId { UserNameIsNotFound, PasswordsAreDifferent, ChangePasswordIsNotSupported, UserHasBeenDeleted }
    public enum ServerSecurityLogMessagesId { IncompatibleTypes, CannotObtainType }
    public static class SecurityExceptionResourceLocalizer {
        /// <summary>
        /// The message depends only on the id, and the args are ignored, so nothing is inserted
        /// into the text; the DevExpress localizer builds its messages from localized resources and
        /// formats the args into them.
        /// </summary>
        public static string GetExceptionMessage(SecurityExceptionId exceptionId, params object[] args) {
            switch(exceptionId) {
                case SecurityExceptionId.UserNameIsNotFound: return "The user name is not found.";
                case SecurityExceptionId.PasswordsAreDifferent: return "The passwords are different.";
                case SecurityExceptionId.ChangePasswordIsNotSupported: return "The password cannot be changed.";
                // Any id without its own case, including UserHasBeenDeleted, gets this fixed
                // English text here rather than a resource string.
                default: return "The user account is deleted.";
            }
        }
    }
    public interface ISecurityUser {
        string UserName { get; }
        bool IsActive { get; }
    }
    public interface ISecurityRole {
        string Name { get; }
    }
    public interface ISecurityUserWithRoles {
        IList<ISecurityRole> Roles { get; }
    }
    public interface IRoleTypeProvider {
        Type RoleType { get; }
    }
    public interface ISupportChangePasswordOption {
        bool IsSupportChangePassword { get; }
    }
    public interface ISupportSecurityPermissions {
        IEnumerable<IEnumerable<IOperationPermission>> GetSecurityPermissions();
    }
    public interface ISupportNavigationPermissionsForTypes {
        bool SupportNavigationPermissionsForTypes { get; }
    }
    public interface ISupportSecurityTypeManager { }
    public interface ITypePermissionOperations {
        bool AllowRead { get; set; }
        bool AllowWrite { get; set; }
        bool AllowCreate { get; set; }
        bool AllowDelete { get; set; }
        bool AllowNavigate { get; set; }
    }
    public class ChangePasswordParameters {
        public string OldPassword { get; set; }
        public string NewPassword { get; set; }
        public string ConfirmPassword { get; set; }
    }
    public class CurrentUserDeletedEventArgs : EventArgs {
        public CurrentUserDeletedEventArgs(string userName) { UserName = userName; }
        public string UserName { get; private set; }
    }
    public class LoggingOnEventArgs : EventArgs {
        public LoggingOnEventArgs(IObjectSpace objectSpace, Type userType, object userId) { ObjectSpace = objectSpace; UserType = userType; UserId = userId; }
        public IObjectSpace ObjectSpace { get; private set; }
        public Type UserType { get; private set; }
        public object UserId { get; private set; }
    }
    /// <summary>A security strategy that answers permission requests.</summary>
    public interface IRequestSecurityStrategy : ISecurityStrategyBase, IRequestSecurity {
        Type UserType { get; }
    }
    /// <summary>A security strategy that a data server uses for one client.</summary>
    public interface IDataServerSecurity : IRequestSecurityStrategy, ISelectDataSecurityProvider { }
    public interface IRequestSecurityStrategyProvider {
        IDataServerSecurity CreateAndLogonSecurity(IClientInfo clientInfo);
    }
    public interface IRequestSecurityStrategyProvider2 {
        IDataServerSecurity CreateAndLogonSecurity(IClientInfo clientInfo);
        IDataServerSecurity CreateSecurity();
    }
    public interface IMiddleTierClientSecurity : ISecurityStrategyBase { }
    public interface IMiddleTierServerSecurity {
        void Logon();
        void Logoff();
        IList<bool> IsGranted(IList<IPermissionRequest> permissionRequests);
        string GetUserName();
        object GetUserId();
        SecurityStrategyServerInfo GetSecurityStrategyInfo();
        IEnumerable<IEnumerable<IOperationPermission>> GetSecurityPermissions();
    }
    public interface IAdapterFacade {
        bool CanHandle(IObjectSpace objectSpace);
        int GetScopeKey(IObjectSpace objectSpace);
        object GetPermissionsProvider(IObjectSpace objectSpace, Type providerType, object providerId);
        object GetRealObject(object targetObject, IObjectSpace objectSpace, out IObjectSpace realObjectSpace);
        void PrefetchPermissionsProvider(object permissionsProvider);
        bool IsDeletedObject(IObjectSpace objectSpace, Type type, object targetObject);
        bool TryGetIsGrantedCache(object targetObject, string memberName, out bool resultIsGranted);
    }
    public interface ISecurityObject { }
}

namespace DevExpress.ExpressApp.Security.Adapters {
    public enum ReloadPermissionStrategy { NoCache, CacheOnFirstAccess }
    public interface ISupportLogonEvent {
        event EventHandler<LoggingOnEventArgs> LoggingOn;
        event EventHandler<EventArgs> LoggingOff;
    }
    public interface ISecurityAdapter {
        bool IsGranted(IRequestSecurity requestSecurity, IObjectSpace objectSpace, Type objectType, object targetObject, string memberName, string operation, out bool handled);
    }
    public interface ISecurityAdapterProvider {
        bool CanHandle(IObjectSpace objectSpace);
        bool CanHandle(object targetObject);
        ISecurityAdapter CreateSecurityAdapter();
        int GetScopeKey(IObjectSpace objectSpace);
    }
    public interface IRealObjectProvider {
        object GetRealObject(object targetObject, IObjectSpace realObjectSpace);
        IObjectSpace GetRealObjectSpace(IObjectSpace objectSpace);
    }
    public interface ISupportPermissions {
        IPermissionDictionary PermissionDictionary { get; set; }
    }
    public interface ICheckIsDeletedObject {
        bool CanHandle(object targetObject);
        bool IsDeletedObject(object targetObject);
    }
    public interface IMemberPermissionProvider {
        bool TryGetIsGrantedCache(object targetObject, string memberName, out bool resultIsGranted);
    }
    public interface IUpdatePermissionsProvider {
        object GetUpdatedPermissionsProvider(IObjectSpace objectSpace, Type userType, object userID);
    }
    public interface ISupportPrefetchPermissionsProvider {
        bool CanHandle(object targetObject);
        void PrefetchPermissionsProvider(object permissionsProvider);
    }
    public interface ISupportCreatePermissions {
        IPermissionDictionary CreatePermissionDictionary(IObjectSpace objectSpace, Type userType, object userID);
    }
    public interface ISupportExternalRequestCache {
        void SetRequestCache(IDictionary<string, bool> requestCache);
    }
    /// <summary>The adapter providers that the application registered, in order.</summary>
    public static class IsGrantedAdapter {
        static readonly List<ISecurityAdapterProvider> providers = new List<ISecurityAdapterProvider>();
        public static void RegisterAdapterProvider(ISecurityAdapterProvider provider) { if(!providers.Contains(provider)) providers.Add(provider); }
        public static void Disable() { providers.Clear(); }
        public static IEnumerable<ISecurityAdapterProvider> GetAllAdapterProviders() { return providers.ToArray(); }
        /// <summary>How permissions that the adapters read are kept: not at all, or from the first access on.</summary>
        public static ReloadPermissionStrategy ReloadPermissionStrategy { get; private set; }
        /// <summary>Registers the providers (after those already registered) and sets how permissions are kept.</summary>
        public static void Enable(IEnumerable<ISecurityAdapterProvider> adapterProviders, ReloadPermissionStrategy reloadPermissionStrategy) {
            foreach(ISecurityAdapterProvider provider in adapterProviders) RegisterAdapterProvider(provider);
            ReloadPermissionStrategy = reloadPermissionStrategy;
        }
        /// <summary>Turns the adapters off: no provider is left and nothing is kept.</summary>
        public static void DisableRefreshPermissions() {
            Disable();
            ReloadPermissionStrategy = ReloadPermissionStrategy.NoCache;
        }
    }
}

namespace DevExpress.ExpressApp.Security.Xpo {
    public interface IDataLayer : DevExpress.Xpo.IDataLayer { }
}

namespace DevExpress.ExpressApp.Security.ClientServer {
    /// <summary>Who is calling a data server: the client's and workstation's ids and its logon parameters.</summary>
    public interface IClientInfo {
        Guid ClientId { get; }
        Guid WorkstationId { get; }
        object LogonParameters { get; }
    }
    [Serializable]
    public class ClientInfo : IClientInfo {
        public ClientInfo(Guid clientId, Guid workstationId, object logonParameters) { ClientId = clientId; WorkstationId = workstationId; LogonParameters = logonParameters; }
        public Guid ClientId { get; private set; }
        public Guid WorkstationId { get; private set; }
        public object LogonParameters { get; private set; }
    }
    [Serializable]
    public sealed class AnonymousLogonParameters {
        public static readonly AnonymousLogonParameters Instance = new AnonymousLogonParameters();
        AnonymousLogonParameters() { }
    }
    public interface IServerSecurity {
        void Logon(IClientInfo clientInfo);
        void Logoff(IClientInfo clientInfo);
        bool IsGranted(IClientInfo clientInfo, IPermissionRequest permissionRequest);
        IList<bool> IsGranted(IClientInfo clientInfo, IList<IPermissionRequest> permissionRequests);
        object GetUserId(IClientInfo clientInfo);
        string GetUserName(IClientInfo clientInfo);
        object GetLogonParameters(IClientInfo clientInfo);
        bool GetNeedLogonParameters(IClientInfo clientInfo);
        bool GetIsLogoffEnabled(IClientInfo clientInfo);
        Type GetUserType(IClientInfo clientInfo);
        Type GetRoleType(IClientInfo clientInfo);
    }
    /// <summary>A permission request that names its target object by handle, so it can travel to the server.</summary>
    [Serializable]
    public class SerializablePermissionRequest : IPermissionRequest {
        public SerializablePermissionRequest(Type objectType, string memberName, string targetObjectHandle, string operation) {
            ObjectType = objectType; MemberName = memberName; TargetObjectHandle = targetObjectHandle; Operation = operation;
        }
        public Type ObjectType { get; private set; }
        public string MemberName { get; private set; }
        public string TargetObjectHandle { get; private set; }
        public string Operation { get; private set; }
        public object GetHashObject() { return string.Join("|", ObjectType.FullName, MemberName ?? "", TargetObjectHandle ?? "", Operation); }
    }
    [Serializable]
    public class SerializableNavigationPermissionRequest : IPermissionRequest {
        public SerializableNavigationPermissionRequest(string itemPath, Type objectType, string targetObjectHandle) { ItemPath = itemPath; ObjectType = objectType; TargetObjectHandle = targetObjectHandle; }
        public string ItemPath { get; private set; }
        public Type ObjectType { get; private set; }
        public string TargetObjectHandle { get; private set; }
        public object GetHashObject() { return string.Join("|", "Navigate", ItemPath ?? "", ObjectType == null ? "" : ObjectType.FullName, TargetObjectHandle ?? ""); }
    }
    public interface IMiddleTierSerializableObjectLayer {
        SerializableSecurityObjectResult LoadObjects(XPDictionaryStub dictionary, ObjectStubsQuery[] queries);
        SerializableSecurityObjectResult GetObjectsByKey(XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries);
        SerializableSecurityObjectResult LoadCollectionObjects(XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject);
        SerializableSecurityObjectResult CommitObjects(XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption, IEnumerable<MiddleTierSecurityObject> securityObjectsData);
        object[][] SelectData(XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria);
        SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStub theObject, string[] props);
        SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStubCollection objects, string property);
        bool CanLoadCollectionObjects();
        PurgeResult Purge();
        bool IsParentObjectToSave(XPDictionaryStub dictionary, XPObjectStub theObject);
        bool IsParentObjectToDelete(XPDictionaryStub dictionary, XPObjectStub theObject);
        SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave();
        SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete();
        string[] GetParentTouchedClassInfos();
        void CreateObjectType(string assemblyName, string typeName);
        object Do(string command, object args);
    }
}

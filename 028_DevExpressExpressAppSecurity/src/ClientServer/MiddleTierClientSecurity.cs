/*
 * Acts as the client-side security strategy for a middle-tier setup. It forwards logon, logoff,
 * user identity and permission checks to an IMiddleTierServerSecurity and caches what it gets
 * back. Server info, user name and user id are fetched lazily on first use. Logon sets the
 * instance to non-anonymous. When caching is allowed, Logon also loads role permissions and builds
 * a local select-data security for type-level checks. IsGranted answers from local evaluation, the
 * cache or a local processor where it can, and otherwise sends batched requests to the server.
 * Logoff clears the cached identity and the cached answers.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ServiceModel;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Utils;
using System.Diagnostics;
using DevExpress.ExpressApp.Security.Adapters;

namespace DevExpress.ExpressApp.Security.ClientServer {
    public class MiddleTierClientSecurity : IMiddleTierClientSecurity, IRequestSecurityStrategy, IRequestSecurity, ISecurityStrategyBase, DevExpress.ExpressApp.Security.Adapters.ISupportLogonEvent, IRoleTypeProvider, ISupportChangePasswordOption, ISupportSecurityPermissions, ISupportNavigationPermissionsForTypes, ISupportSecurityTypeManager {
        /// <summary>
        /// Starts true, so User, UserName and UserId return null and every batched IsGranted
        /// returns true until Logon runs.
        /// </summary>
        private bool isAnonymous = true;
        private IMiddleTierServerSecurity serverSecurity;
        private SecurityStrategyServerInfo securityStrategyServerInfo;
        /// <summary>
        /// Lazily filled caches for the user object, name and id; Logoff resets all three to null.
        /// </summary>
        private object user;
        private string userName;
        private object userId;
        private IObjectSpace logonObjectSpace;
        private IAdapterFacade adapterFacade;
        /// <summary>
        /// Role permissions loaded from the server during Logon, only when CanUseCache is true;
        /// they are copied into the SecuritySystemInfo that builds selectDataSecurity.
        /// </summary>
        private IEnumerable<IEnumerable<IOperationPermission>> permissionsGroupedByRole;
        /// <summary>
        /// Maps a serializable permission request to its last known answer; it is used only while
        /// CanUseCache is true and is cleared on Logoff.
        /// </summary>
        private RequestGrantedCache requestGrantedCache = new RequestGrantedCache();
        private EventHandler<CustomizeRequestProcessorsEventArgs> customizeRequestProcessors;
        /// <summary>
        /// Assigned only in Logon when caching is allowed, so it stays null otherwise and IsGranted
        /// then falls back to server batches.
        /// </summary>
        private ISelectDataSecurity selectDataSecurity;
        public event EventHandler<CustomizeRequestProcessorsEventArgs> CustomizeRequestProcessors {
            add { customizeRequestProcessors += value; }
            remove { customizeRequestProcessors -= value; }
        }
        private IAdapterFacade AdapterFacade {
            get {
                if(adapterFacade == null) {
                    // Built once from all registered adapter providers and reused for every later
                    // SecuritySystemInfo.
                    adapterFacade = new AdapterFacade(IsGrantedAdapter.GetAllAdapterProviders());
                }
                return adapterFacade;
            }
        }
        public TraceLevel TraceLevel { get; set; }
        [DefaultValue(true)]
        public bool SupportNavigationPermissionsForTypes {
            get {
                // Reads the field, not the SecurityStrategyServerInfo property, so no server call
                // is made; it reports true until the server info has been fetched.
                if(securityStrategyServerInfo == null) return true;
                return securityStrategyServerInfo.SupportNavigationPermissionsForTypes;
            }
        }
        public MiddleTierClientSecurity(IMiddleTierServerSecurity serverSecurity) {
            Guard.ArgumentNotNull(serverSecurity, "serverSecurity");
            TraceLevel = TraceLevel.Off;
            this.serverSecurity = serverSecurity;
        }
        #region IMiddleTierClientSecurity Members
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXHelpExclude(true)]
        public bool IsAuthenticated {
            // Always false on this client class, whatever the logon state.
            get { return false; }
        }
        public IObjectSpace LogonObjectSpace {
            get { return logonObjectSpace; }
        }
        public virtual object User {
            get {
                if(isAnonymous) return null;
                // The user object is resolved through the logon object space by UserType and
                // UserId, which can contact the server on first use. It stays null when Logon was
                // given a null object space.
                if(logonObjectSpace != null && user == null && UserId != null) {
                    user = logonObjectSpace.GetObjectByKey(UserType, UserId);
                }
                return user;
            }
        }
        public virtual string UserName {
            get {
                if(isAnonymous) return null;
                // Asked from the server once per logon and cached until Logoff.
                if(userName == null) {
                    userName = serverSecurity.GetUserName();
                }
                return userName;
            }
        }
        public virtual object UserId {
            get {
                if(isAnonymous) return null;
                if(userId == null) {
                    userId = serverSecurity.GetUserId();
                }
                return userId;
            }
        }
        public virtual object LogonParameters {
            get { return SecurityStrategyServerInfo.LogonParameters; }
        }
        public virtual bool NeedLogonParameters {
            get { return SecurityStrategyServerInfo.NeedLogonParameters; }
        }
        public virtual SecurityStrategyServerInfo SecurityStrategyServerInfo {
            get {
                // Fetched from the server on first access and kept for the lifetime of the
                // instance; Logoff does not reset it.
                if(securityStrategyServerInfo == null) {
                    securityStrategyServerInfo = serverSecurity.GetSecurityStrategyInfo();
                }
                return securityStrategyServerInfo;
            }
        }
        public virtual bool IsLogoffEnabled {
            get { return SecurityStrategyServerInfo.IsLogoffEnabled; }
        }
        public virtual Type UserType {
            get { return SecurityStrategyServerInfo.UserType; }
        }
        #region event LoggingOn
        private EventHandler<LoggingOnEventArgs> LoggingOnEvent;
        public event EventHandler<LoggingOnEventArgs> LoggingOn {
            add { LoggingOnEvent += value; }
            remove { LoggingOnEvent -= value; }
        }
        #endregion
        #region event LoggingOff
        private EventHandler<EventArgs> LoggingOffEvent;
        public event EventHandler<EventArgs> LoggingOff {
            add { LoggingOffEvent += value; }
            remove { LoggingOffEvent -= value; }
        }
        #endregion
        /// <summary>
        /// Logs on at the server first, then stores the object space and leaves anonymous mode.
        /// CanUseCache is read before GetSecuritySystemInfo forces the server info to load, so on a
        /// first logon it returns true even if the server later reports PerCall.
        /// permissionsGroupedByRole must be set before GetSecuritySystemInfo copies it. The
        /// customization handler is subscribed before CreateSelectDataSecurity runs.
        /// </summary>
        public void Logon(IObjectSpace objectSpace) {
            serverSecurity.Logon();
            logonObjectSpace = objectSpace;
            isAnonymous = false;
            if(CanUseCache()) {
                permissionsGroupedByRole = GetSecurityPermissions();
                SelectDataSecurityProvider selectDataSecurityProvider = new SelectDataSecurityProvider(GetSecuritySystemInfo());
                selectDataSecurityProvider.CustomizeRequestProcessors += SelectDataSecurityProvider_CustomizeRequestProcessors;
                selectDataSecurity = selectDataSecurityProvider.CreateSelectDataSecurity();
            }
            if(LoggingOnEvent != null) {
                // Reading UserId here calls the server if the id is not cached yet.
                LoggingOnEventArgs param = new LoggingOnEventArgs(logonObjectSpace, UserType, UserId);
                LoggingOnEvent(this, param);
            }
        }
        /// <summary>
        /// Clears the cached identity, the logon object space and the cached answers. It leaves
        /// selectDataSecurity, permissionsGroupedByRole and the server info in place; a later Logon
        /// replaces the first two when caching is allowed.
        /// </summary>
        public void Logoff() {
            serverSecurity.Logoff();
            requestGrantedCache.Clear();
            isAnonymous = true;
            user = null;
            userName = null;
            userId = null;
            logonObjectSpace = null;
            if(LoggingOffEvent != null) {
                LoggingOffEvent(this, EventArgs.Empty);
            }
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXHelpExclude(true)]
        public void ClearSecuredLogonParameters() {}
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DXHelpExclude(true)]
        public void ReloadPermissions() { }
        public virtual Type GetModuleType() { return null; }
        public virtual IList<Type> GetBusinessClasses() { return new Type[]{}; }
        #endregion
        #region ISecurityStrategyBase Members
        /// <summary>
        /// Both members delegate to the static SecurityStrategy, so they do not depend on logon
        /// state.
        /// </summary>
        public bool IsSecuredType(Type type) {
            return SecurityStrategy.IsSecuredType(type);
        }
        public IEnumerable<Type> GetSecuredTypes() {
            return SecurityStrategy.GetSecuredTypes();
        }
        #endregion
        #region IRequestSecurity Members
        /// <summary>
        /// Returns one answer per request, in the same order. When anonymous, every answer is true
        /// and no server call is made. Otherwise, cached answers are filled in directly and only
        /// the misses are sent in one server call. requestsIndex maps each server answer back to
        /// its slot. Example: with three requests where only index 1 is cached as true, indices 0
        /// and 2 are sent; a server reply of [false, true] gives [false, true, true]. Server
        /// answers are cached only when caching is allowed.
        /// </summary>
        public IList<bool> IsGranted(IList<IPermissionRequest> permissionRequests) {
            Guard.ArgumentNotNull(permissionRequests, "permissionRequests");
            bool canUseCache = CanUseCache();
            IList<bool> result = new List<bool>(permissionRequests.Count);
            for(int i = 0; i < permissionRequests.Count; i++) {
                result.Add(false);
            }
            if(isAnonymous) {
                for(int i = 0; i < permissionRequests.Count; i++) {
                    result[i] = true;
                }
            } else {
                IList<int> requestsIndex = new List<int>();
                IList<IPermissionRequest> realRequests = new List<IPermissionRequest>();
                for(int i = 0; i < permissionRequests.Count; i++) {
                    bool hasValue;
                    if(canUseCache && requestGrantedCache.TryGetValue(permissionRequests[i], out hasValue)) {
                        result[i] = hasValue;
                    } else {
                        requestsIndex.Add(i);
                        realRequests.Add(permissionRequests[i]);
                    }
                }
                if(requestsIndex.Count > 0) {
                    IList<bool> serverResult = serverSecurity.IsGranted(realRequests);
                    for(int i = 0; i < serverResult.Count; i++) {
                        if(canUseCache) {
                            requestGrantedCache.Set(realRequests[i], serverResult[i]);
                        }
                        result[requestsIndex[i]] = serverResult[i];
                    }
                }
            }
            return result;
        }
        /// <summary>
        /// Requests for unsecured types are granted at once. Otherwise the method tries local
        /// evaluation of the target object, then the cache keyed by the serializable form. On a
        /// cache miss, a type-level request goes to the local select-data security if it has a
        /// processor for the request's type, and to a server batch if not. The answer is then
        /// cached. Without caching, every call that is not evaluated locally goes to the server as
        /// a batch.
        /// </summary>
        public bool IsGranted(IPermissionRequest permissionRequest) {
            Guard.ArgumentNotNull(permissionRequest, "permissionRequest");
            PermissionRequest standardRequest = permissionRequest as PermissionRequest;
            if(standardRequest != null && !SecurityStrategy.IsSecuredType(standardRequest.ObjectType)) return true;
            bool canUseCache = CanUseCache();
            // Converting to the serializable form puts the target object's handle string in the
            // request, so the cache key and the server request do not hold the live object.
            IPermissionRequest realPermissionRequest = GetRealPermissionRequest(permissionRequest);
            SelectDataSecurity typeSecurity = selectDataSecurity as SelectDataSecurity;
            bool isGrantedResult = false;
            if(standardRequest == null || !TryEvaluateSecurityObject(standardRequest, out isGrantedResult)) {
                if(canUseCache) {
                    if(!requestGrantedCache.TryGetValue(realPermissionRequest, out isGrantedResult)) {
                        if(standardRequest == null || standardRequest.TargetObject == null) {
                            // The processor lookup uses the type of the original request, not the
                            // converted one; typeSecurity is null when Logon skipped building
                            // selectDataSecurity.
                            if(typeSecurity != null && typeSecurity.GetRequestProcessor(permissionRequest.GetType()) != null) {
                                isGrantedResult = IsGrantedLocal(permissionRequest);
                            } else {
                                isGrantedResult = IsGrantedBatch(realPermissionRequest);
                            }
                        } else  {
                            isGrantedResult = IsGrantedBatch(realPermissionRequest);
                        }
                        requestGrantedCache.Set(realPermissionRequest, isGrantedResult);
                    }
                } else {
                    isGrantedResult = IsGrantedBatch(realPermissionRequest);
                }
            }
            return isGrantedResult;
        }
        #endregion
        void SelectDataSecurityProvider_CustomizeRequestProcessors(object sender, CustomizeRequestProcessorsEventArgs e) {
            OnCustomizeRequestProcessors(e.Processors, e.Permissions);
        }
        /// <summary>
        /// Raises CustomizeRequestProcessors with this instance as sender, so subscribers can
        /// change the processor dictionary used by the local select-data security.
        /// </summary>
        protected virtual void OnCustomizeRequestProcessors(IDictionary<Type, IPermissionRequestProcessor> processors, IPermissionDictionary permissionsDictionary) {
            CustomizeRequestProcessorsEventArgs args = new CustomizeRequestProcessorsEventArgs(processors, permissionsDictionary);
            if(customizeRequestProcessors != null) {
                customizeRequestProcessors(this, args);
            }
        }
        /// <summary>
        /// Returns false, meaning the request cannot be answered locally, when there is no target
        /// object or the target is new in its object space. Data view records are always granted.
        /// Other objects are passed to ClientSecurityObjectsEvaluator, whose return value says
        /// whether it could decide.
        /// </summary>
        private static bool TryEvaluateSecurityObject(PermissionRequest request, out bool isGrantedResult) {
            bool canEvaluateLocally = false;
            isGrantedResult = false;
            if(request != null && request.TargetObject != null) {
                if(request.ObjectSpace != null && request.ObjectSpace.IsNewObject(request.TargetObject)) {
                    return false;
                }
                if(request.TargetObject is XafDataViewRecord) {
                    canEvaluateLocally = true;
                    isGrantedResult = true;
                } else {
                    canEvaluateLocally = ClientSecurityObjectsEvaluator.TryEvaluateSecurityObject(request.ObjectSpace, request.TargetObject, request.MemberName, request.Operation, out isGrantedResult);
                }
            }
            return canEvaluateLocally;
        }
        /// <summary>
        /// PermissionRequest, ServerPermissionRequest and NavigationPermissionRequest are turned
        /// into serializable requests that carry the target object's handle. Any other request type
        /// is returned as it is.
        /// </summary>
        private static IPermissionRequest GetRealPermissionRequest(IPermissionRequest permissionRequest) {
            IPermissionRequest result;
            if(permissionRequest is PermissionRequest) {
                PermissionRequest request = (PermissionRequest)permissionRequest;
                string handle = DataManipulationRight.GetTargetObjectHandle(request.ObjectSpace, request.TargetObject);
                result = new SerializablePermissionRequest(request.ObjectType, request.MemberName, handle, request.Operation);
            } else if(permissionRequest is ServerPermissionRequest) {
                ServerPermissionRequest request = (ServerPermissionRequest)permissionRequest;
                string handle = DataManipulationRight.GetTargetObjectHandle(request.ObjectSpace, request.TargetObject);
                result = new SerializablePermissionRequest(request.ObjectType, request.MemberName, handle, request.Operation);
            } else if(permissionRequest is NavigationPermissionRequest) {
                NavigationPermissionRequest request = (NavigationPermissionRequest)permissionRequest;
                string handle = DataManipulationRight.GetTargetObjectHandle(request.ObjectSpace, request.TargetObject);
                result = new SerializableNavigationPermissionRequest(request.ItemPath, request.TargetType, handle);
            } else {
                result = permissionRequest;
            }
            return result;
        }
        /// <summary>
        /// Caching is allowed until the server info has been fetched, and afterwards unless the
        /// server uses the PerCall instance mode. For example, with PerCall every IsGranted call
        /// goes to the server.
        /// </summary>
        private bool CanUseCache() {
            if(securityStrategyServerInfo == null || securityStrategyServerInfo.InstanceContextMode != InstanceContextMode.PerCall) {
                return true;
            }
            return false;
        }
        /// <summary>
        /// For a serializable request, builds a batch of five object-level operations. For a
        /// secured type, it also adds Read and Write for each visible property, counted once per
        /// member name. Example: a secured type with two visible properties gives 5 + 2×2 = 9
        /// requests. The batch goes through the list overload of IsGranted, which caches every
        /// answer when caching is allowed, so later checks on the same object and its members are
        /// served from the cache.
        /// </summary>
        private bool IsGrantedBatch(IPermissionRequest permissionRequest) {
            CustomGetBatchRequestsEventArgs ea = new CustomGetBatchRequestsEventArgs(permissionRequest);
            if(!ea.Handled) {
                SerializablePermissionRequest defaultPermissionRequest = permissionRequest as SerializablePermissionRequest;
                if(defaultPermissionRequest != null) {
                    List<IPermissionRequest> requests = new List<IPermissionRequest>();
                    foreach(string operation in "Read;Write;Delete;Navigate;Create".Split(';')) {
                        requests.Add(new SerializablePermissionRequest(defaultPermissionRequest.ObjectType, null, defaultPermissionRequest.TargetObjectHandle, operation.Trim()));
                    }
                    ITypeInfo ti = XafTypesInfo.Instance.FindTypeInfo(defaultPermissionRequest.ObjectType);
                    if(ti != null) {
                        if(SecurityStrategy.IsSecuredType(ti.Type)) {
                            IList<string> alreadyMembersAdded = new List<string>();
                            foreach(IMemberInfo member in ti.Members) {
                                if(member.IsVisible && member.IsProperty && !alreadyMembersAdded.Contains(member.Name)) {
                                    requests.Add(new SerializablePermissionRequest(defaultPermissionRequest.ObjectType, member.Name, defaultPermissionRequest.TargetObjectHandle, "Read"));
                                    requests.Add(new SerializablePermissionRequest(defaultPermissionRequest.ObjectType, member.Name, defaultPermissionRequest.TargetObjectHandle, "Write"));
                                    alreadyMembersAdded.Add(member.Name);
                                }
                            }
                        }
                    }
                    ea.RequestList.AddRange(requests);
                }
            }
            IList<bool> results = IsGranted(ea.RequestList);
            // Only the first answer is returned; the rest of the batch only fills the cache.
            return results[0];
        }
        protected virtual bool IsGrantedLocal(IPermissionRequest permissionRequest) {
            // Called only after IsGranted has confirmed that selectDataSecurity is a
            // SelectDataSecurity with a processor for the request type.
            return selectDataSecurity.IsGranted(permissionRequest);
        }
        /// <summary>
        /// Reading SecurityStrategyServerInfo here fetches it from the server if it is still
        /// missing. LogonObjectSpace and permissionsGroupedByRole must already be set, since their
        /// current values are copied.
        /// </summary>
        private SecuritySystemInfo GetSecuritySystemInfo() {
            return new SecuritySystemInfo() {
                AdapterFacade = AdapterFacade,
                    EnableAutoAssociationPermissionsModifier = SecurityStrategyServerInfo.EnableAutoAssociationPermissionsModifier,
                    AssociationPermissionsMode = SecurityStrategyServerInfo.AssociationPermissionsMode,
                    LogonObjectSpace = LogonObjectSpace,
                    PermissionsGroupedByRole = permissionsGroupedByRole,
                    SupportNavigationPermissionsForTypes = SecurityStrategyServerInfo.SupportNavigationPermissionsForTypes,
                    UseOptimizedPermissionRequestProcessor = SecurityStrategyServerInfo.UseOptimizedPermissionRequestProcessor,
                    UserType = SecurityStrategyServerInfo.UserType,
                };
        }
        #region ISupportRoles Members
        public virtual Type RoleType {
            get { return SecurityStrategyServerInfo.RoleType; }
        }
        #endregion
        #region ISupportChangePasswordOption Members
        [DefaultValue(false)]
        public bool IsSupportChangePassword {
            get;
            set;
        }
        bool ISupportChangePasswordOption.IsSupportChangePassword {
            // The explicit interface member goes through the virtual GetIsSupportChangePassword,
            // so a subclass can override what callers of the interface see.
            get { return GetIsSupportChangePassword(); }
        }
        protected virtual bool GetIsSupportChangePassword() {
            return IsSupportChangePassword;
        }
        #endregion
        #region ISupportSecurityPermissions Members
        public virtual IEnumerable<IEnumerable<IOperationPermission>> GetSecurityPermissions() {
            // No caching here: each call goes to the server.
            return serverSecurity.GetSecurityPermissions();
        }
        #endregion
    }
}

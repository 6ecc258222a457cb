// Stand-in for the outside security system's client/server parts (built into fragment 028's assembly): the WCF data server and its contracts, secured object spaces, server-side request processors and client-side helpers.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.ServiceModel;
using System.ServiceModel.Description;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.MiddleTier;
using DevExpress.ExpressApp.Security.ClientServer;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Xpo;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Helpers;
using DevExpress.Xpo.Metadata;

namespace DevExpress.ExpressApp.Security {
    /// <summary>
    /// Answers server requests from a flat permission dictionary: administrators may do everything; otherwise a type
    /// permission, a member permission or an object permission whose criteria the object fits grants the operation.
    /// </summary>
    public class ServerPermissionRequestProcessor : PermissionRequestProcessorBase<ServerPermissionRequest>, ISecurityCriteriaProvider2 {
        /// <summary>Whether Read or Write on a type reached through an association is granted by the same right on the associated type.</summary>
        public static bool UseAutoAssociationPermission = true;
        /// <summary>The criteria that no object fits ("1 = 0").</summary>
        public static readonly CriteriaOperator FalseCriteriaOperator = CriteriaOperator.Parse("1 = 0");
        readonly IPermissionDictionary permissions;
        public ServerPermissionRequestProcessor(IPermissionDictionary permissions) {
            if(permissions == null) throw new ArgumentNullException("permissions");
            this.permissions = permissions;
        }
        public IPermissionDictionary Permissions { get { return permissions; } }
        bool IsAdministrator { get { return permissions.FindFirst<IsAdministratorPermission>() != null; } }
        static bool Fits(ISecurityExpressionEvaluator evaluator, string criteria, object targetObject) {
            if(string.IsNullOrEmpty(criteria)) return true;
            return targetObject != null && evaluator != null && evaluator.Fit(criteria, targetObject);
        }
        bool IsTypeGranted(Type type, string operation) {
            return permissions.GetPermissions<TypeOperationPermission>().Any(p => p.Operation == operation && p.ObjectType.IsAssignableFrom(type)
                && (!(p is IStatePermission) || ((IStatePermission)p).IsGranted));
        }
        public override bool IsGranted(ServerPermissionRequest request) {
            if(IsAdministrator) return true;
            Type type = PermissionRequestProcessor.GetTypeToProcess(request.ObjectType, request.TargetObject);
            if(!SecurityStrategy.IsSecuredType(type)) return true;
            string operation = request.Operation;
            if(IsTypeGranted(type, operation)) return true;
            if(UseAutoAssociationPermission && request.AssociatedType != null && (operation == SecurityOperations.Read || operation == SecurityOperations.Write)
                && IsTypeGranted(request.AssociatedType, operation)) return true;
            if(!string.IsNullOrEmpty(request.MemberName)) {
                foreach(MemberOperationPermission member in permissions.GetPermissions<MemberOperationPermission>()) {
                    if(member.Operation != operation || !member.ObjectType.IsAssignableFrom(type)) continue;
                    if(!member.MemberName.Split(MemberPermissionRequestProcessor.Delimiters, StringSplitOptions.RemoveEmptyEntries).Contains(request.MemberName)) continue;
                    var withCriteria = member as ICriteriaContainer;
                    if(withCriteria == null || Fits(request.ExpressionEvaluatorProvider, withCriteria.Criteria, request.TargetObject)) return true;
                }
            }
            foreach(ObjectOperationPermission objectPermission in permissions.GetPermissions<ObjectOperationPermission>()) {
                if(objectPermission.Operation != operation || !objectPermission.ObjectType.IsAssignableFrom(type)) continue;
                if(request.TargetObject != null && Fits(request.ExpressionEvaluatorProvider, objectPermission.Criteria, request.TargetObject)) return true;
            }
            return false;
        }
        /// <summary>No criteria when the type may be read as a whole; else the criteria of the object permissions for Read ("1 = 0" when there are none).</summary>
        public IList<string> GetObjectCriteria(Type type) {
            if(IsAdministrator || !SecurityStrategy.IsSecuredType(type) || IsTypeGranted(type, SecurityOperations.Read)) return new string[0];
            var criteria = permissions.GetPermissions<ObjectOperationPermission>()
                .Where(p => p.Operation == SecurityOperations.Read && p.ObjectType.IsAssignableFrom(type)).Select(p => p.Criteria).ToList();
            return criteria.Count == 0 ? new[] { "1 = 0" } : criteria;
        }
        public IList<string> GetMemberCriteria(Type type, string memberName) {
            if(IsAdministrator || !SecurityStrategy.IsSecuredType(type) || IsTypeGranted(type, SecurityOperations.Read)) return new string[0];
            return permissions.GetPermissions<MemberCriteriaOperationPermission>()
                .Where(p => p.Operation == SecurityOperations.Read && p.ObjectType.IsAssignableFrom(type) && p.MemberName == memberName).Select(p => p.Criteria).ToList();
        }
    }
    /// <summary>The dictionary processor, writing each request and its answer to a logger.</summary>
    public class ServerPermissionRequestProcessorLogger : ServerPermissionRequestProcessor {
        readonly ILogger logger;
        public ServerPermissionRequestProcessorLogger(IPermissionDictionary permissions, ILogger logger) : base(permissions) { this.logger = logger; }
        public override bool IsGranted(ServerPermissionRequest request) {
            SecurityLogHelper.ReportOperationBegin("IsGranted", logger, new Arg("ObjectType", request.ObjectType), new Arg("MemberName", request.MemberName), new Arg("Operation", request.Operation));
            bool result = base.IsGranted(request);
            SecurityLogHelper.ReportOperationEnd("IsGranted", result, logger);
            return result;
        }
    }
    /// <summary>The role-policy processor over a flat permission list (split again at each role's marker).</summary>
    public class ServerPermissionPolicyRequestProcessor : PermissionRequestProcessor {
        public ServerPermissionPolicyRequestProcessor(IEnumerable<IOperationPermission> permissions, AssociationPermissionsMode associationPermissionsMode)
            : base(PermissionsExtractor.GetPermissionsGroupedByRole(permissions), CreateCriteriaProcessor(associationPermissionsMode)) { }
        internal static SelectCriteriaProcessor CreateCriteriaProcessor(AssociationPermissionsMode mode) {
            return mode == AssociationPermissionsMode.Manual ? new SelectCriteriaProcessor(mode) : new AutoAssociationSelectCriteriaProcessor(mode);
        }
    }
    public class ServerPermissionPolicyRequestProcessorLogger : PermissionRequestProcessorLogger {
        public ServerPermissionPolicyRequestProcessorLogger(IEnumerable<IOperationPermission> permissions, AssociationPermissionsMode associationPermissionsMode, ILogger logger)
            : base(PermissionsExtractor.GetPermissionsGroupedByRole(permissions), ServerPermissionPolicyRequestProcessor.CreateCriteriaProcessor(associationPermissionsMode), logger) { }
    }
    /// <summary>A request about an object that one of the client's object spaces holds.</summary>
    public class ClientPermissionRequest : IPermissionRequest {
        public ClientPermissionRequest(Type objectType, string memberName, object targetObject, string operation) {
            ObjectType = objectType; MemberName = memberName; TargetObject = targetObject; Operation = operation;
        }
        public Type ObjectType { get; private set; }
        public string MemberName { get; private set; }
        public object TargetObject { get; private set; }
        public string Operation { get; private set; }
        public object GetHashObject() {
            return string.Join("|", "Client", ObjectType.FullName, MemberName ?? "", TargetObject == null ? "" : System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(TargetObject).ToString(), Operation);
        }
    }
    /// <summary>Answers a client request as a server request, evaluated in the object space that holds the target object.</summary>
    public class ClientPermissionRequestProcessor : PermissionRequestProcessorBase<ClientPermissionRequest> {
        readonly IEnumerable<IObjectSpace> objectSpaces;
        readonly IDictionary<Type, IPermissionRequestProcessor> processors;
        public ClientPermissionRequestProcessor(IEnumerable<IObjectSpace> objectSpaces, IDictionary<Type, IPermissionRequestProcessor> processors) {
            this.objectSpaces = objectSpaces; this.processors = processors;
        }
        public override bool IsGranted(ClientPermissionRequest request) {
            IObjectSpace objectSpace = request.TargetObject == null ? objectSpaces.FirstOrDefault() : objectSpaces.FirstOrDefault(os => os.Contains(request.TargetObject)) ?? objectSpaces.FirstOrDefault();
            var serverRequest = new ServerPermissionRequest(request.ObjectType, request.TargetObject, request.MemberName, request.Operation, new SecurityExpressionEvaluator(objectSpace));
            return processors[typeof(ServerPermissionRequest)].IsGranted(serverRequest);
        }
    }
}

namespace DevExpress.ExpressApp.Security.ClientServer {
    public class SecurityCannotSaveChangesException : Exception, IUserFriendlyException {
        public SecurityCannotSaveChangesException(string message) : base(message) { }
    }
    /// <summary>The object space and session of a commit on the server; the wrapper is told (Committing) when the args are made, just before the commit.</summary>
    public class UnitOfWorkDataServiceOperationEventArgs : DataServiceOperationEventArgs {
        public UnitOfWorkDataServiceOperationEventArgs(IObjectSpace objectSpace, UnitOfWork session, EventHandler eventHandlerWrapper) {
            ObjectSpace = objectSpace;
            Session = session;
            if(eventHandlerWrapper != null) eventHandlerWrapper(this, EventArgs.Empty);
        }
        public UnitOfWork Session { get; private set; }
        /// <summary>The commit is over: Completed is raised, then the handlers are dropped.</summary>
        public override void Dispose() {
            OnCompleted();
            base.Dispose();
        }
    }
    /// <summary>One security rule (SecurityRule2 over the select-data security) for every class of the dictionary.</summary>
    public class SecurityRuleProvider : ISecurityRuleProvider2 {
        readonly SecurityRule2 rule;
        public SecurityRuleProvider(XPDictionary dictionary, ISelectDataSecurity security) { rule = new SecurityRule2(dictionary, security); }
        public ISecurityRule GetRule(XPClassInfo classInfo) { return rule; }
    }
    /// <summary>Object spaces whose sessions go through a secured layer over a data layer.</summary>
    public class SecuredObjectSpaceProvider : IObjectSpaceProvider {
        readonly ISelectDataSecurityProvider selectDataSecurityProvider;
        public SecuredObjectSpaceProvider(ISelectDataSecurityProvider selectDataSecurityProvider, IDataLayer dataLayer) {
            this.selectDataSecurityProvider = selectDataSecurityProvider;
            DataLayer = dataLayer;
            TypesInfo = XafTypesInfo.Instance;
            XpoTypeInfoSource = XpoTypesInfoHelper.GetXpoTypeInfoSource();
        }
        public IDataLayer DataLayer { get; private set; }
        public ITypesInfo TypesInfo { get; private set; }
        public IXpoTypeInfoSource XpoTypeInfoSource { get; private set; }
        public IEntityStore EntityStore { get { return (IEntityStore)XpoTypeInfoSource; } }
        public IObjectSpace CreateObjectSpace() {
            var ruleProvider = new SecurityRuleProvider(DataLayer.Dictionary, selectDataSecurityProvider.CreateSelectDataSecurity());
            return new XPObjectSpace(TypesInfo, XpoTypeInfoSource,
                () => new UnitOfWork(new SecuredSessionObjectLayer(false, new UnitOfWork(DataLayer), true, null, ruleProvider, null)));
        }
    }
    /// <summary>What the client may do with an object, read from the security data that the server sent with it.</summary>
    public static class ClientSecurityObjectsEvaluator {
        public static bool TryEvaluateSecurityObject(IObjectSpace objectSpace, object targetObject, string memberName, string operation, out bool isGranted) {
            isGranted = false;
            var sessionProvider = targetObject as ISessionProvider;
            IObjectLayer layer = sessionProvider == null || sessionProvider.Session == null ? null : sessionProvider.Session.ObjectLayer;
            while(layer is SessionObjectLayer) layer = ((SessionObjectLayer)layer).ParentSession.ObjectLayer;
            var client = layer as SerializableObjectLayerClient;
            var middleTierClient = client == null ? null : client.SerializableObjectLayer as MiddleTierSerializableObjectLayerClient;
            var data = middleTierClient == null ? null : middleTierClient.GetSecurityObjectData(targetObject) as MiddleTierSecurityObject;
            if(data == null) return false;
            Func<string, bool> listed = list => !string.IsNullOrEmpty(memberName) && !string.IsNullOrEmpty(list) && list.Split(';').Contains(memberName);
            switch(operation) {
                case SecurityOperations.Read: isGranted = !listed(data.BlockedMembers); return true;
                case SecurityOperations.Write:
                    isGranted = data.AllowWrite && !listed(data.BlockedMembers) && !(data.LoadReadOnlyMembers && listed(data.ReadOnlyMembers));
                    return true;
                case SecurityOperations.Delete: isGranted = data.AllowDelete; return true;
                default: return false;
            }
        }
    }
    public static class DictionaryHelper {
        /// <summary>Makes the target hold exactly the source's items.</summary>
        public static void AssignDictionaryItems(Dictionary<string, object> source, Dictionary<string, object> target) {
            if(source == null || target == null || ReferenceEquals(source, target)) return;
            target.Clear();
            foreach(KeyValuePair<string, object> item in source) target[item.Key] = item.Value;
        }
    }
    /// <summary>Lets the data-contract serializer of a contract's operations carry object graphs of any size.</summary>
    [AttributeUsage(AttributeTargets.Interface | AttributeTargets.Class)]
    public sealed class SetMaxItemsInObjectGraphAttribute : Attribute {
        public static void SetDataContractSerializerBehavior(ContractDescription contract) {
            foreach(OperationDescription operation in contract.Operations) {
                var behavior = operation.Behaviors.Find<DataContractSerializerOperationBehavior>();
                if(behavior == null) {
                    behavior = new DataContractSerializerOperationBehavior(operation);
                    operation.Behaviors.Add(behavior);
                }
                behavior.MaxItemsInObjectGraph = int.MaxValue;
            }
        }
    }
    /// <summary>The data operations a client sends with its client info.</summary>
    public interface ISecuredSerializableObjectLayer {
        SerializableObjectLayerResult<XPObjectStubCollection[]> LoadObjects(IClientInfo clientInfo, XPDictionaryStub dictionary, ObjectStubsQuery[] queries);
        CommitObjectStubsResult[] CommitObjects(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption);
        SerializableObjectLayerResult<XPObjectStubCollection[]> GetObjectsByKey(IClientInfo clientInfo, XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries);
        object[][] SelectData(IClientInfo clientInfo, XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria);
        bool CanLoadCollectionObjects(IClientInfo clientInfo);
        SerializableObjectLayerResult<XPObjectStubCollection> LoadCollectionObjects(IClientInfo clientInfo, XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject);
        PurgeResult Purge(IClientInfo clientInfo);
        SerializableObjectLayerResult<object[]> LoadDelayedProperties(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject, string[] props);
        SerializableObjectLayerResult<object[]> LoadDelayedProperties(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStubCollection objects, string property);
        bool IsParentObjectToSave(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject);
        bool IsParentObjectToDelete(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject);
        SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave(IClientInfo clientInfo);
        SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete(IClientInfo clientInfo);
        string[] GetParentTouchedClassInfos(IClientInfo clientInfo);
        void CreateObjectType(IClientInfo clientInfo, string assemblyName, string typeName);
        object Do(IClientInfo clientInfo, string command, object args);
        void FinalizeSession(IClientInfo clientInfo);
    }
    public interface IDataServer : ISecuredSerializableObjectLayer, IServerSecurity { }
    /// <summary>The data operations with a state dictionary that travels with each call.</summary>
    public interface ISecuredSerializableObjectLayer2 {
        SerializableObjectLayerResult<XPObjectStubCollection[]> LoadObjects(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, ObjectStubsQuery[] queries);
        CommitObjectStubsResult[] CommitObjects(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption);
        SerializableObjectLayerResult<XPObjectStubCollection[]> GetObjectsByKey(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries);
        object[][] SelectData(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria);
        bool CanLoadCollectionObjects(IClientInfo clientInfo);
        SerializableObjectLayerResult<XPObjectStubCollection> LoadCollectionObjects(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject);
        SerializableObjectLayerResult<object[]> LoadDelayedProperties(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, XPObjectStub theObject, string[] props);
        SerializableObjectLayerResult<object[]> LoadDelayedProperties(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, XPObjectStubCollection objects, string property);
        bool IsParentObjectToSave(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject);
        bool IsParentObjectToDelete(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject);
        SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave(IClientInfo clientInfo, Dictionary<string, object> state);
        SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete(IClientInfo clientInfo, Dictionary<string, object> state);
        string[] GetParentTouchedClassInfos(IClientInfo clientInfo);
        void CreateObjectType(IClientInfo clientInfo, string assemblyName, string typeName);
        object Do(IClientInfo clientInfo, Dictionary<string, object> state, string command, object args);
    }
    public interface IDataServer2 : ISecuredSerializableObjectLayer2, IServerSecurity { }

    /// <summary>
    /// The WCF service of one client session: it logs the server security on (once), then answers the data operations through a
    /// MiddleTierSerializableObjectLayer over a unit of work on the data layer, and the security operations from the server security.
    /// </summary>
    [ServiceBehavior(InstanceContextMode = InstanceContextMode.PerSession, ConcurrencyMode = ConcurrencyMode.Single)]
    public class WcfSecuredServer : IWcfXafDataServer, IDisposable {
        readonly IDataLayer dataLayer;
        readonly IDataServerSecurity serverSecurity;
        readonly bool allowICommandChannelDoWithSecurityContext;
        readonly InstanceContextMode contextMode;
        MiddleTierSerializableObjectLayer objectLayer;
        protected WcfSecuredServer() { }
        public WcfSecuredServer(IDataLayer dataLayer, IDataServerSecurity serverSecurity, bool allowICommandChannelDoWithSecurityContext, InstanceContextMode contextMode) {
            if(dataLayer == null) throw new ArgumentNullException("dataLayer");
            if(serverSecurity == null) throw new ArgumentNullException("serverSecurity");
            this.dataLayer = dataLayer;
            this.serverSecurity = serverSecurity;
            this.allowICommandChannelDoWithSecurityContext = allowICommandChannelDoWithSecurityContext;
            this.contextMode = contextMode;
        }
        public IDataServerSecurity ServerSecurity { get { return serverSecurity; } }
        /// <summary>Logs the server security on with its logon parameters, in an object space over the data layer, unless it already is.</summary>
        protected virtual void Authenticate() {
            if(serverSecurity.IsAuthenticated) return;
            using(IObjectSpace objectSpace = new XPObjectSpace(XafTypesInfo.Instance, XpoTypesInfoHelper.GetXpoTypeInfoSource(), () => new UnitOfWork(dataLayer))) {
                serverSecurity.Logon(objectSpace);
            }
        }
        MiddleTierSerializableObjectLayer ObjectLayer {
            get {
                Authenticate();
                return objectLayer ?? (objectLayer = new MiddleTierSerializableObjectLayer(new UnitOfWork(dataLayer), serverSecurity.CreateSelectDataSecurity, allowICommandChannelDoWithSecurityContext));
            }
        }
        public virtual SerializableSecurityObjectResult LoadObjects(XPDictionaryStub dictionary, ObjectStubsQuery[] queries) { return ObjectLayer.LoadObjects(dictionary, queries); }
        public virtual SerializableSecurityObjectResult CommitObjects(XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption, IEnumerable<MiddleTierSecurityObject> securityObjectsData) {
            return ObjectLayer.CommitObjects(dictionary, objectsForDelete, objectsForSave, lockingOption, securityObjectsData);
        }
        public virtual SerializableSecurityObjectResult GetObjectsByKey(XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries) { return ObjectLayer.GetObjectsByKey(dictionary, queries); }
        public virtual object[][] SelectData(XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria) {
            return ObjectLayer.SelectData(dictionary, query, properties, groupProperties, groupCriteria);
        }
        public virtual bool CanLoadCollectionObjects() { return ObjectLayer.CanLoadCollectionObjects(); }
        public virtual SerializableSecurityObjectResult LoadCollectionObjects(XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject) {
            return ObjectLayer.LoadCollectionObjects(dictionary, refPropertyName, ownerObject);
        }
        public virtual PurgeResult Purge() { return ObjectLayer.Purge(); }
        public virtual SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStub theObject, string[] props) { return ObjectLayer.LoadDelayedProperties(dictionary, theObject, props); }
        public virtual SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStubCollection objects, string property) { return ObjectLayer.LoadDelayedProperties(dictionary, objects, property); }
        public virtual bool IsParentObjectToSave(XPDictionaryStub dictionary, XPObjectStub theObject) { return ObjectLayer.IsParentObjectToSave(dictionary, theObject); }
        public virtual bool IsParentObjectToDelete(XPDictionaryStub dictionary, XPObjectStub theObject) { return ObjectLayer.IsParentObjectToDelete(dictionary, theObject); }
        public virtual SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave() { return ObjectLayer.GetParentObjectsToSave(); }
        public virtual SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete() { return ObjectLayer.GetParentObjectsToDelete(); }
        public virtual string[] GetParentTouchedClassInfos() { return ObjectLayer.GetParentTouchedClassInfos(); }
        public virtual void CreateObjectType(string assemblyName, string typeName) { ObjectLayer.CreateObjectType(assemblyName, typeName); }
        public virtual object Do(string command, object args) { return ObjectLayer.Do(command, args); }
        public virtual void Logon() { Authenticate(); }
        public virtual void Logoff() {
            serverSecurity.Logoff();
            if(objectLayer != null) { objectLayer.Dispose(); objectLayer = null; }
        }
        public virtual bool IsGranted(IPermissionRequest permissionRequest) { Authenticate(); return serverSecurity.IsGranted(permissionRequest); }
        public virtual IList<bool> IsGranted(IList<IPermissionRequest> permissionRequests) { Authenticate(); return serverSecurity.IsGranted(permissionRequests); }
        public virtual object GetUserId() { Authenticate(); return serverSecurity.UserId; }
        public virtual string GetUserName() { Authenticate(); return serverSecurity.UserName; }
        public virtual SecurityStrategyServerInfo GetSecurityStrategyInfo() {
            var info = new SecurityStrategyServerInfo {
                LogonParameters = serverSecurity.LogonParameters,
                NeedLogonParameters = serverSecurity.NeedLogonParameters,
                IsLogoffEnabled = serverSecurity.IsLogoffEnabled,
                UserType = serverSecurity.UserType,
                RoleType = serverSecurity is IRoleTypeProvider ? ((IRoleTypeProvider)serverSecurity).RoleType : null,
                InstanceContextMode = contextMode,
                SupportNavigationPermissionsForTypes = true,
                UseOptimizedPermissionRequestProcessor = true
            };
            var strategy = serverSecurity as SecurityStrategy;
            if(strategy != null) {
                info.AssociationPermissionsMode = strategy.AssociationPermissionsMode;
                info.UseOptimizedPermissionRequestProcessor = strategy.UseOptimizedPermissionRequestProcessor;
                info.SupportNavigationPermissionsForTypes = strategy.SupportNavigationPermissionsForTypes;
            }
            return info;
        }
        public virtual IEnumerable<IEnumerable<IOperationPermission>> GetSecurityPermissions() {
            Authenticate();
            var supportPermissions = serverSecurity as ISupportSecurityPermissions;
            return supportPermissions == null ? new IEnumerable<IOperationPermission>[0] : supportPermissions.GetSecurityPermissions();
        }
        public void Dispose() { if(objectLayer != null) objectLayer.Dispose(); }
    }
}

namespace DevExpress.ExpressApp.Security.Xpo {
    /// <summary>The persistence object space under the name that the security system's own code uses.</summary>
    public class XPObjectSpace : DevExpress.ExpressApp.Xpo.XPObjectSpace {
        public XPObjectSpace(ITypesInfo typesInfo, IXpoTypeInfoSource xpoTypeInfoSource, CreateUnitOfWorkHandler createUnitOfWorkDelegate) : base(typesInfo, xpoTypeInfoSource, createUnitOfWorkDelegate) { }
    }
}

namespace DevExpress.ExpressApp.Security.ClientServer.Wcf {
    /// <summary>The security operations of a data server, each with the calling client's info.</summary>
    [ServiceContract]
    public interface IWcfSecuredServerSecurity {
        [OperationContract] void Logon(IClientInfo clientInfo);
        [OperationContract] void Logoff(IClientInfo clientInfo);
        [OperationContract(Name = "IsGranted")] bool IsGranted(IClientInfo clientInfo, IPermissionRequest permissionRequest);
        [OperationContract(Name = "IsGrantedFromList")] IList<bool> IsGranted(IClientInfo clientInfo, IList<IPermissionRequest> permissionRequests);
        [OperationContract] object GetUserId(IClientInfo clientInfo);
        [OperationContract] string GetUserName(IClientInfo clientInfo);
        [OperationContract] object GetLogonParameters(IClientInfo clientInfo);
        [OperationContract] bool GetNeedLogonParameters(IClientInfo clientInfo);
        [OperationContract] bool GetIsLogoffEnabled(IClientInfo clientInfo);
        [OperationContract] string GetUserTypeName(IClientInfo clientInfo);
        [OperationContract] string GetRoleTypeName(IClientInfo clientInfo);
    }
    [ServiceKnownType("GetKnownTypes", typeof(WcfDataServerHelper))]
    [ServiceContract]
    public interface IWcfSecuredDataServer : IWcfSecuredServerSecurity {
        [OperationContract] SerializableObjectLayerResult<XPObjectStubCollection[]> LoadObjects(IClientInfo clientInfo, XPDictionaryStub dictionary, ObjectStubsQuery[] queries);
        [OperationContract] CommitObjectStubsResult[] CommitObjects(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption);
        [OperationContract] SerializableObjectLayerResult<XPObjectStubCollection[]> GetObjectsByKey(IClientInfo clientInfo, XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries);
        [OperationContract] object[][] SelectData(IClientInfo clientInfo, XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria);
        [OperationContract] bool CanLoadCollectionObjects(IClientInfo clientInfo);
        [OperationContract] SerializableObjectLayerResult<XPObjectStubCollection> LoadCollectionObjects(IClientInfo clientInfo, XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject);
        [OperationContract] PurgeResult Purge(IClientInfo clientInfo);
        [OperationContract(Name = "LoadDelayedPropertiesAnother")] SerializableObjectLayerResult<object[]> LoadDelayedProperties(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject, string[] props);
        [OperationContract] SerializableObjectLayerResult<object[]> LoadDelayedProperties(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStubCollection objects, string property);
        [OperationContract] bool IsParentObjectToSave(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject);
        [OperationContract] bool IsParentObjectToDelete(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject);
        [OperationContract] SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave(IClientInfo clientInfo);
        [OperationContract] SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete(IClientInfo clientInfo);
        [OperationContract] string[] GetParentTouchedClassInfos(IClientInfo clientInfo);
        [OperationContract] void CreateObjectType(IClientInfo clientInfo, string assemblyName, string typeName);
        [OperationContract] object Do(IClientInfo clientInfo, string command, object args);
        [OperationContract] void FinalizeSession(IClientInfo clientInfo);
    }
    [ServiceKnownType("GetKnownTypes", typeof(WcfDataServerHelper))]
    [ServiceContract]
    public interface IWcfSecuredDataServer2 : IWcfSecuredServerSecurity {
        [OperationContract] SerializableObjectLayerResult<XPObjectStubCollection[]> LoadObjects(IClientInfo clientInfo, Dictionary<string, object> state, out Dictionary<string, object> resultState, XPDictionaryStub dictionary, ObjectStubsQuery[] queries);
        [OperationContract] CommitObjectStubsResult[] CommitObjects(IClientInfo clientInfo, Dictionary<string, object> state, out Dictionary<string, object> resultState, XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption);
        [OperationContract] SerializableObjectLayerResult<XPObjectStubCollection[]> GetObjectsByKey(IClientInfo clientInfo, Dictionary<string, object> state, out Dictionary<string, object> resultState, XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries);
        [OperationContract] object[][] SelectData(IClientInfo clientInfo, Dictionary<string, object> state, out Dictionary<string, object> resultState, XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria);
        [OperationContract] bool CanLoadCollectionObjects(IClientInfo clientInfo);
        [OperationContract] SerializableObjectLayerResult<XPObjectStubCollection> LoadCollectionObjects(IClientInfo clientInfo, Dictionary<string, object> state, out Dictionary<string, object> resultState, XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject);
        [OperationContract(Name = "LoadDelayedPropertiesAnother")] SerializableObjectLayerResult<object[]> LoadDelayedProperties(IClientInfo clientInfo, Dictionary<string, object> state, out Dictionary<string, object> resultState, XPDictionaryStub dictionary, XPObjectStub theObject, string[] props);
        [OperationContract] SerializableObjectLayerResult<object[]> LoadDelayedProperties(IClientInfo clientInfo, Dictionary<string, object> state, out Dictionary<string, object> resultState, XPDictionaryStub dictionary, XPObjectStubCollection objects, string property);
        [OperationContract] bool IsParentObjectToSave(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject);
        [OperationContract] bool IsParentObjectToDelete(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject);
        [OperationContract] SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave(IClientInfo clientInfo, Dictionary<string, object> state, out Dictionary<string, object> resultState);
        [OperationContract] SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete(IClientInfo clientInfo, Dictionary<string, object> state, out Dictionary<string, object> resultState);
        [OperationContract] string[] GetParentTouchedClassInfos(IClientInfo clientInfo);
        [OperationContract] void CreateObjectType(IClientInfo clientInfo, string assemblyName, string typeName);
        [OperationContract] object Do(IClientInfo clientInfo, Dictionary<string, object> state, out Dictionary<string, object> resultState, string command, object args);
    }
    /// <summary>The types that may travel in the data servers' messages (criteria, statements, stubs, requests and permissions).</summary>
    public static class WcfDataServerHelper {
        static readonly Type[] knownTypes = {
            typeof(XPObjectStub), typeof(XPStubOperandValue), typeof(InsertStatement), typeof(UpdateStatement), typeof(DeleteStatement), typeof(ParameterValue),
            typeof(QueryOperand), typeof(QuerySubQueryContainer), typeof(OperandParameter), typeof(OperandProperty), typeof(OperandValue), typeof(ConstantValue),
            typeof(AggregateOperand), typeof(JoinOperand), typeof(BinaryOperator), typeof(BetweenOperator), typeof(ContainsOperator), typeof(FunctionOperator),
            typeof(GroupOperator), typeof(InOperator), typeof(NotOperator), typeof(NullOperator), typeof(UnaryOperator),
            typeof(ClientInfo), typeof(AnonymousLogonParameters), typeof(AuthenticationStandardLogonParameters),
            typeof(SerializablePermissionRequest), typeof(SerializableNavigationPermissionRequest), typeof(ModelOperationPermissionRequest)
        };
        static readonly List<Type> addedTypes = new List<Type>();
        public static IEnumerable<Type> GetKnownTypes(ICustomAttributeProvider provider) { return knownTypes.Concat(addedTypes).ToArray(); }
        public static void AddKnownType(Type type) { if(!addedTypes.Contains(type)) addedTypes.Add(type); }
    }
}

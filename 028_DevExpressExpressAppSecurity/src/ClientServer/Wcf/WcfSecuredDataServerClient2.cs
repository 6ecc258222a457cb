/*
 * A WCF client proxy that forwards every call of IDataServer2, ISecuredSerializableObjectLayer2
 * and IServerSecurity over the channel to an IWcfSecuredDataServer2 service, passing the caller's
 * IClientInfo with each call. Calls that carry a state dictionary send it and receive the server's
 * version through an out parameter. That version is then handed with the caller's dictionary to
 * DictionaryHelper.AssignDictionaryItems, because the dictionary passed in is the only object the
 * caller keeps. User and role types cross the wire as names and are resolved on the client.
 */
using System;
using System.Collections.Generic;
using System.ServiceModel;
using System.ServiceModel.Channels;
using System.Security.Principal;
using DevExpress.Xpo;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.Security.ClientServer;

namespace DevExpress.ExpressApp.Security.ClientServer.Wcf {
    public class WcfSecuredDataServerClient2 : ClientBase<IWcfSecuredDataServer2>, IDataServer2, ISecuredSerializableObjectLayer2, IServerSecurity {
        public WcfSecuredDataServerClient2(Binding binding, EndpointAddress remoteAddress) 
            : base(binding, remoteAddress) {
            // Lets the service impersonate the caller's Windows identity, which a lower level such
            // as Identification would not allow.
            this.ClientCredentials.Windows.AllowedImpersonationLevel = TokenImpersonationLevel.Impersonation;
        }
        public SerializableObjectLayerResult<XPObjectStubCollection[]> LoadObjects(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, ObjectStubsQuery[] queries) {
            Dictionary<string, object> resultState;
            // After serialization, the state sent and the resultState received are separate
            // objects, so changes made by the server reach the caller only through the
            // AssignDictionaryItems step below.
            SerializableObjectLayerResult<XPObjectStubCollection[]> result = Channel.LoadObjects(clientInfo, state, out resultState, dictionary, queries);
            DictionaryHelper.AssignDictionaryItems(resultState, state);
            return result;
        }
        /// <summary>
        /// Deletions and saves go to the service together in one call with the chosen locking
        /// option; the state round trip is the same as in LoadObjects.
        /// </summary>
        public CommitObjectStubsResult[] CommitObjects(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption) {
            Dictionary<string, object> resultState;
            CommitObjectStubsResult[] result = Channel.CommitObjects(clientInfo, state, out resultState, dictionary, objectsForDelete, objectsForSave, lockingOption);
            DictionaryHelper.AssignDictionaryItems(resultState, state);
            return result;
        }
        public SerializableObjectLayerResult<XPObjectStubCollection[]> GetObjectsByKey(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries) {
            Dictionary<string, object> resultState;
            SerializableObjectLayerResult<XPObjectStubCollection[]> result = Channel.GetObjectsByKey(clientInfo, state, out resultState, dictionary, queries);
            DictionaryHelper.AssignDictionaryItems(resultState, state);
            return result;
        }
        public object[][] SelectData(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria) {
            Dictionary<string, object> resultState;
            object[][] result = Channel.SelectData(clientInfo, state, out resultState, dictionary, query, properties, groupProperties, groupCriteria);
            DictionaryHelper.AssignDictionaryItems(resultState, state);
            return result;
        }
        /// <summary>
        /// Calls without a state dictionary, such as this one, pass straight through with nothing
        /// to merge afterwards.
        /// </summary>
        public bool CanLoadCollectionObjects(IClientInfo clientInfo) {
            return Channel.CanLoadCollectionObjects(clientInfo);
        }
        public SerializableObjectLayerResult<XPObjectStubCollection> LoadCollectionObjects(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject) {
            Dictionary<string, object> resultState;
            SerializableObjectLayerResult<XPObjectStubCollection> result = Channel.LoadCollectionObjects(clientInfo, state, out resultState, dictionary, refPropertyName, ownerObject);
            DictionaryHelper.AssignDictionaryItems(resultState, state);
            return result;
        }
        /// <summary>
        /// This overload loads several named properties of one object; the next loads one property
        /// for a collection of objects, with the same state round trip.
        /// </summary>
        public SerializableObjectLayerResult<object[]> LoadDelayedProperties(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, XPObjectStub theObject, string[] props) {
            Dictionary<string, object> resultState;
            SerializableObjectLayerResult<object[]> result = Channel.LoadDelayedProperties(clientInfo, state, out resultState, dictionary, theObject, props);
            DictionaryHelper.AssignDictionaryItems(resultState, state);
            return result;
        }
        public SerializableObjectLayerResult<object[]> LoadDelayedProperties(IClientInfo clientInfo, Dictionary<string, object> state, XPDictionaryStub dictionary, XPObjectStubCollection objects, string property) {
            Dictionary<string, object> resultState;
            SerializableObjectLayerResult<object[]> result = Channel.LoadDelayedProperties(clientInfo, state, out resultState, dictionary, objects, property);
            DictionaryHelper.AssignDictionaryItems(resultState, state);
            return result;
        }
        /// <summary>
        /// A direct query that takes the dictionary stub but no state dictionary, so no state comes
        /// back to merge.
        /// </summary>
        public bool IsParentObjectToSave(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject) {
            return Channel.IsParentObjectToSave(clientInfo, dictionary, theObject);
        }
        public bool IsParentObjectToDelete(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject) {
            return Channel.IsParentObjectToDelete(clientInfo, dictionary, theObject);
        }
        public SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave(IClientInfo clientInfo, Dictionary<string, object> state) {
            Dictionary<string, object> resultState;
            SerializableObjectLayerResult<XPObjectStubCollection> result = Channel.GetParentObjectsToSave(clientInfo, state, out resultState);
            DictionaryHelper.AssignDictionaryItems(resultState, state);
            return result;
        }
        public SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete(IClientInfo clientInfo, Dictionary<string, object> state) {
            Dictionary<string, object> resultState;
            SerializableObjectLayerResult<XPObjectStubCollection> result = Channel.GetParentObjectsToDelete(clientInfo, state, out resultState);
            DictionaryHelper.AssignDictionaryItems(resultState, state);
            return result;
        }
        public string[] GetParentTouchedClassInfos(IClientInfo clientInfo) {
            return Channel.GetParentTouchedClassInfos(clientInfo);
        }
        /// <summary>
        /// Sends the assembly and type names to the service; nothing is returned and no state is
        /// merged.
        /// </summary>
        public void CreateObjectType(IClientInfo clientInfo, string assemblyName, string typeName) {
            Channel.CreateObjectType(clientInfo, assemblyName, typeName);
        }
        /// <summary>
        /// The service decides what command and args mean; this side only forwards them and merges
        /// the returned state as the data methods do.
        /// </summary>
        public object Do(IClientInfo clientInfo, Dictionary<string, object> state, string command, object args) {
            Dictionary<string, object> resultState;
            object result = Channel.Do(clientInfo, state, out resultState, command, args);
            DictionaryHelper.AssignDictionaryItems(resultState, state);
            return result;
        }

        // IServerSecurity
        public void Logon(IClientInfo clientInfo) {
            // Logon returns nothing, so a rejected logon can reach the caller only as an exception
            // raised by the channel.
            Channel.Logon(clientInfo);
        }
        public void Logoff(IClientInfo clientInfo) {
            Channel.Logoff(clientInfo);
        }
        public bool IsGranted(IClientInfo clientInfo, IPermissionRequest permissionRequest) {
            return Channel.IsGranted(clientInfo, permissionRequest);
        }
        /// <summary>
        /// Sends all requests in one round trip instead of one call per request.
        /// </summary>
        public IList<bool> IsGranted(IClientInfo clientInfo, IList<IPermissionRequest> permissionRequests) {
            return Channel.IsGranted(clientInfo, permissionRequests);
        }
        public object GetUserId(IClientInfo clientInfo) {
            return Channel.GetUserId(clientInfo);
        }
        public string GetUserName(IClientInfo clientInfo) {
            return Channel.GetUserName(clientInfo);
        }
        /// <summary>
        /// Returned as object; its concrete type is whatever the server's strategy supplies.
        /// </summary>
        public object GetLogonParameters(IClientInfo clientInfo) {
            return Channel.GetLogonParameters(clientInfo);
        }
        public bool GetNeedLogonParameters(IClientInfo clientInfo) {
            return Channel.GetNeedLogonParameters(clientInfo);
        }
        public bool GetIsLogoffEnabled(IClientInfo clientInfo) {
            return Channel.GetIsLogoffEnabled(clientInfo);
        }
        public Type GetUserType(IClientInfo clientInfo) {
            // The service supplies a type name, which is resolved here with Type.GetType. A null
            // or empty name gives null. So does a name Type.GetType cannot find, for example one
            // that is not assembly-qualified for a type outside the calling assembly and mscorlib.
            string result = Channel.GetUserTypeName(clientInfo);
            if(!string.IsNullOrEmpty(result)) {
                return Type.GetType(result);
            }
            return null;
        }
        public Type GetRoleType(IClientInfo clientInfo) {
            // Resolved the same way as in GetUserType: a role type whose assembly cannot be found
            // on the client also yields null instead of an exception.
            string result = Channel.GetRoleTypeName(clientInfo); 
            if(!string.IsNullOrEmpty(result)) {
                return Type.GetType(result);
            }
            return null;

        }
    }
}

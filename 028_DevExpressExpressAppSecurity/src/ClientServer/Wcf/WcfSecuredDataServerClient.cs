/*
 * WCF client proxy for a secured XPO data server. Each data-layer and security call is forwarded
 * unchanged through the ClientBase channel to the IWcfSecuredDataServer contract, together with
 * the caller's IClientInfo. The only local work happens in two places: the constructor, which
 * allows Windows impersonation, and GetUserType and GetRoleType, which turn the type names
 * returned by the service into Type objects. Results and exceptions come back from the remote call
 * as they are.
 */
using System;
using System.Collections.Generic;
using DevExpress.Xpo;
using DevExpress.Xpo.Exceptions;
using DevExpress.Data.Filtering;
using System.ServiceModel;
using System.ServiceModel.Channels;
using DevExpress.ExpressApp.Security.ClientServer;
using DevExpress.ExpressApp.Security.ClientServer.Wcf;
using DevExpress.Xpo.Helpers;

namespace DevExpress.ExpressApp.Security.ClientServer.Wcf {
    /// <summary>
    /// Implements IDataServer, ISecuredSerializableObjectLayer and IServerSecurity, so one instance
    /// can serve as both the object layer and the security service on the client side.
    /// </summary>
    public class WcfSecuredDataServerClient : ClientBase<IWcfSecuredDataServer>, IDataServer, ISecuredSerializableObjectLayer, IServerSecurity {
		#region Implementation of ISecuredSerializableObjectLayer
		public WcfSecuredDataServerClient(Binding binding, EndpointAddress remoteAddress)
            : base(binding, remoteAddress) {
            // This impersonation level lets the service act under the client's Windows identity
            // when it accesses resources on the server machine. Without it, the service could
            // identify the caller but not impersonate it.
            this.ClientCredentials.Windows.AllowedImpersonationLevel = System.Security.Principal.TokenImpersonationLevel.Impersonation;
        }

        /// <summary>
        /// Like every member below, this is a blocking call on the WCF channel, and any fault or
        /// communication exception from the service reaches the caller unchanged.
        /// </summary>
        public SerializableObjectLayerResult<XPObjectStubCollection[]> LoadObjects(IClientInfo clientInfo, XPDictionaryStub dictionary, ObjectStubsQuery[] queries) {
            return Channel.LoadObjects(clientInfo, dictionary, queries);
        }
        /// <summary>
        /// Deletions and saves are sent in one round trip together with the locking option.
        /// </summary>
        public CommitObjectStubsResult[] CommitObjects(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption) {
            return Channel.CommitObjects(clientInfo, dictionary, objectsForDelete, objectsForSave, lockingOption);
        }
        public SerializableObjectLayerResult<XPObjectStubCollection[]> GetObjectsByKey(IClientInfo clientInfo, XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries) {
            return Channel.GetObjectsByKey(clientInfo, dictionary, queries);
        }
        public object[][] SelectData(IClientInfo clientInfo, XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, CriteriaOperator groupCriteria) {
            return Channel.SelectData(clientInfo, dictionary, query, properties, groupProperties, groupCriteria);
        }

        /// <summary>
        /// The answer comes from the server on every call; nothing is cached here.
        /// </summary>
        public bool CanLoadCollectionObjects(IClientInfo clientInfo) {
            return Channel.CanLoadCollectionObjects(clientInfo);
        }
        public SerializableObjectLayerResult<XPObjectStubCollection> LoadCollectionObjects(IClientInfo clientInfo, XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject) {
            return Channel.LoadCollectionObjects(clientInfo, dictionary, refPropertyName, ownerObject);
        }

        public PurgeResult Purge(IClientInfo clientInfo) {
            return Channel.Purge(clientInfo);
        }

        /// <summary>
        /// There are two overloads. This one asks for several properties of one object, and the
        /// next asks for one property across a collection of objects.
        /// </summary>
        public SerializableObjectLayerResult<object[]> LoadDelayedProperties(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject, string[] props) {
            return Channel.LoadDelayedProperties(clientInfo, dictionary, theObject, props);
        }
        public SerializableObjectLayerResult<object[]> LoadDelayedProperties(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStubCollection objects, string property) {
            return Channel.LoadDelayedProperties(clientInfo, dictionary, objects, property);
        }

        public bool IsParentObjectToSave(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject) {
            return Channel.IsParentObjectToSave(clientInfo, dictionary, theObject);
        }
        public bool IsParentObjectToDelete(IClientInfo clientInfo, XPDictionaryStub dictionary, XPObjectStub theObject) {
            return Channel.IsParentObjectToDelete(clientInfo, dictionary, theObject);
        }
        public SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave(IClientInfo clientInfo) {
            return Channel.GetParentObjectsToSave(clientInfo);
        }
        public SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete(IClientInfo clientInfo) {
            return Channel.GetParentObjectsToDelete(clientInfo);
        }
        public string[] GetParentTouchedClassInfos(IClientInfo clientInfo) {
            return Channel.GetParentTouchedClassInfos(clientInfo);
        }

        public void CreateObjectType(IClientInfo clientInfo, string assemblyName, string typeName) {
            Channel.CreateObjectType(clientInfo, assemblyName, typeName);
        }
        /// <summary>
        /// Generic command call: the command string and argument object are passed through
        /// unchecked, and the result is whatever object the service sends back.
        /// </summary>
        public object Do(IClientInfo clientInfo, string command, object args) {
            return Channel.Do(clientInfo, command, args);
        }

        public void FinalizeSession(IClientInfo clientInfo) {
            Channel.FinalizeSession(clientInfo);
        }

		#endregion
		#region Implementation of IServerSecurity
		/// <summary>
		/// The security calls below keep no state on the client; each one is a separate channel
		/// call made with the given IClientInfo.
		/// </summary>
		public void Logon(IClientInfo clientInfo) {
            Channel.Logon(clientInfo);
        }
        public void Logoff(IClientInfo clientInfo) {
            Channel.Logoff(clientInfo);
        }
        public bool IsGranted(IClientInfo clientInfo, IPermissionRequest permissionRequest) {
            return Channel.IsGranted(clientInfo, permissionRequest);
        }
        /// <summary>
        /// Batch overload that sends all permission requests in one round trip instead of one call
        /// per request.
        /// </summary>
        public IList<bool> IsGranted(IClientInfo clientInfo, IList<IPermissionRequest> permissionRequests)
        {
            return Channel.IsGranted(clientInfo, permissionRequests);
        }
        public object GetUserId(IClientInfo clientInfo) {
            return Channel.GetUserId(clientInfo);
        }
        public string GetUserName(IClientInfo clientInfo) {
            return Channel.GetUserName(clientInfo);
        }
        public object GetLogonParameters(IClientInfo clientInfo) {
            return Channel.GetLogonParameters(clientInfo);
        }
        public bool GetNeedLogonParameters(IClientInfo clientInfo) {
            return Channel.GetNeedLogonParameters(clientInfo);
        }
        public bool GetIsLogoffEnabled(IClientInfo clientInfo) {
            return Channel.GetIsLogoffEnabled(clientInfo);
        }
        /// <summary>
        /// The service returns a type name rather than a Type, and a null or empty name yields null
        /// without calling Type.GetType. Type.GetType also returns null when the name cannot be
        /// resolved, for example a name that is not assembly-qualified and not found in the calling
        /// assembly or mscorlib, so null can mean either case.
        /// </summary>
        public Type GetUserType(IClientInfo clientInfo) {
            string typeName = Channel.GetUserTypeName(clientInfo);
            if (!string.IsNullOrEmpty(typeName)) {
                return Type.GetType(typeName);
            }
            return null;
        }
		/// <summary>
		/// Same resolution as GetUserType, applied to the role type name.
		/// </summary>
		public Type GetRoleType(IClientInfo clientInfo) {
			string typeName = Channel.GetRoleTypeName(clientInfo);
			if(!string.IsNullOrEmpty(typeName)) {
				return Type.GetType(typeName);
			}
			return null;
		}
		#endregion
	}
}

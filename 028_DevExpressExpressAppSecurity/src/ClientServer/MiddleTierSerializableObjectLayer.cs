/*
 * Serves object-layer requests on the server side through a security-checked stack that is built
 * once and then cached. The stack is built from the given Session: a SecurityRuleProvider, then a
 * SecuredSessionObjectLayer, then a UnitOfWork, then a SerializableSecuredObjectLayer. The
 * ISelectDataSecurity it uses is fetched lazily from the provider delegate. Every load call
 * forwards to the cached layer and returns its data together with the permission objects the layer
 * reports through GetSecurityObjectsData. CommitObjects commits the stubs through the layer and
 * then commits the layer's UnitOfWork. When Committing has subscribers, that commit runs inside an
 * object space and event arguments built around the same UnitOfWork. Dispose disposes the Session
 * passed to the constructor.
 */
using System;
using System.Collections.Generic;
using System.ServiceModel;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.DC.Xpo;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.Utils;
using DevExpress.Xpo;
using DevExpress.Xpo.Helpers;
using DevExpress.Xpo.DB.Exceptions;
namespace DevExpress.ExpressApp.Security.ClientServer {
	public class MiddleTierSerializableObjectLayer : IMiddleTierSerializableObjectLayer, IDisposable {
		/// <summary>
		/// Passed unchanged into the SecuredSessionObjectLayer when the stack is first built.
		/// </summary>
		private readonly bool allowICommandChannelDoWithSecurityContext;
		private readonly Session session;
		private readonly Func<ISelectDataSecurity> selectDataSecurityProvider;
		private SerializableSecuredObjectLayer serializableSecuredObjectLayer;
		/// <summary>
		/// Cached after the first non-null value from selectDataSecurityProvider. While the
		/// provider returns null, it is asked again on the next call.
		/// </summary>
		private ISelectDataSecurity selectDataSecurity;
		/// <summary>
		/// The stubs go through the layer into its parent UnitOfWork first, and only then is that
		/// UnitOfWork committed. If CommitObjects throws, CommitChanges is never reached and
		/// nothing is flushed.
		/// </summary>
		private static CommitObjectStubsResult[] InternalCommitChanges(XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption, UnitOfWork session, SerializableObjectLayer objectLayer) {
			var result = objectLayer.CommitObjects(dictionary, objectsForDelete, objectsForSave, lockingOption);
			session.CommitChanges();
			return result;
		}
		/// <summary>
		/// Shared by every public method. The parameterless overload passes null for
		/// securityObjectsData.
		/// </summary>
		private SerializableSecuredObjectLayer GetSerializableObjectLayer(IEnumerable<MiddleTierSecurityObject> securityObjectsData) {
			selectDataSecurity = selectDataSecurity ?? selectDataSecurityProvider();
			var result = CreateSerializableObjectLayerCore(session, selectDataSecurity, allowICommandChannelDoWithSecurityContext, securityObjectsData);
			return result;
		}
		/// <summary>
		/// Returns the cached instance whenever one exists. Only the arguments of the first call
		/// shape the stack; later calls, including CommitObjects with different
		/// securityObjectsData, receive that same instance.
		/// </summary>
		protected virtual SerializableSecuredObjectLayer CreateSerializableObjectLayerCore(Session session, ISelectDataSecurity securedDataServer, bool allowICommandChannelDoWithSecurityContext, IEnumerable<MiddleTierSecurityObject> securityObjectsData) {
			// A null security source is replaced by EmptySelectDataSecurity, so the rule provider
			// and the layer always receive an object.
			var securedDataServerCore = securedDataServer == null ? new EmptySelectDataSecurity() : securedDataServer;
			if(serializableSecuredObjectLayer == null) {
				var securityRuleProvider = new SecurityRuleProvider(session.Dictionary, securedDataServerCore);
#pragma warning disable 618
				// Warning 618 is the compiler's obsolete-member warning, suppressed here for this
				// constructor call only.
				var securedSessionObjectLayer = new SecuredSessionObjectLayer(allowICommandChannelDoWithSecurityContext, session, true, null, securityRuleProvider, null);
#pragma warning restore 618
				// This UnitOfWork becomes the ParentSession of the serializable layer.
				// CommitObjects casts it back and commits it.
				var unitOfWork = new UnitOfWork(securedSessionObjectLayer);
				serializableSecuredObjectLayer = new SerializableSecuredObjectLayer(unitOfWork, true, securityObjectsData, securedDataServerCore);
			}
			return serializableSecuredObjectLayer;
		}
		/// <summary>
		/// The layer takes ownership of session: Dispose disposes it.
		/// </summary>
		public MiddleTierSerializableObjectLayer(Session session, Func<ISelectDataSecurity> selectDataSecurityProvider, bool allowICommandChannelDoWithSecurityContext) {
			Guard.ArgumentNotNull(session, "session");
			Guard.ArgumentNotNull(allowICommandChannelDoWithSecurityContext, "allowICommandChannelDoWithSecurityContext");
			this.session = session;
			this.selectDataSecurityProvider = selectDataSecurityProvider;
			this.allowICommandChannelDoWithSecurityContext = allowICommandChannelDoWithSecurityContext;
		}
		public SerializableSecurityObjectResult LoadObjects(XPDictionaryStub dictionary, ObjectStubsQuery[] queries) {
			var securedSessionObjectLayer = GetSerializableObjectLayer();
			var loadObjects = securedSessionObjectLayer.LoadObjects(dictionary, queries);
			// The permissions are read after the load, so they cover the objects this call just
			// brought in.
			return new SerializableSecurityObjectResult() { SerializableObjectLayerResults = loadObjects, ObjectPermissions = securedSessionObjectLayer.GetSecurityObjectsData() };
		}
		public SerializableSecurityObjectResult GetObjectsByKey(XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries) {
			var securedSessionObjectLayer = GetSerializableObjectLayer();
			var getObjects = securedSessionObjectLayer.GetObjectsByKey(dictionary, queries);
			return new SerializableSecurityObjectResult() { SerializableObjectLayerResults = getObjects, ObjectPermissions = securedSessionObjectLayer.GetSecurityObjectsData() };
		}
		public SerializableSecurityObjectResult LoadCollectionObjects(XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject) {
			var securedSessionObjectLayer = GetSerializableObjectLayer();
			var loadCollectionObjects = securedSessionObjectLayer.LoadCollectionObjects(dictionary, refPropertyName, ownerObject);
			// Unlike the other loads, the permission query is narrowed by refPropertyName.
			return new SerializableSecurityObjectResult() { SerializableObjectLayerResult = loadCollectionObjects, ObjectPermissions = securedSessionObjectLayer.GetSecurityObjectsData(refPropertyName) };
		}
		public SerializableSecurityObjectResult CommitObjects(XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption, IEnumerable<MiddleTierSecurityObject> securityObjectsData) {
			var securedSessionObjectLayer = GetSerializableObjectLayer(securityObjectsData);
			// The cast holds for layers built by the default CreateSerializableObjectLayerCore,
			// which wraps a UnitOfWork.
			var session = (UnitOfWork)securedSessionObjectLayer.ParentSession;
			CommitObjectStubsResult[] commitObjects;
			// The object-space path runs only when Committing has at least one subscriber. It
			// needs the global XafTypesInfo with an XpoTypeInfoSource store and throws
			// InvalidOperationException if either is missing.
			if(!ReferenceEquals(Committing, null)) {
				if(XafTypesInfo.Instance == null) {
					throw new InvalidOperationException("XafTypesInfo.Instance is null.");
				}
				var xpoTypeInfoSource = (XpoTypeInfoSource)((TypesInfo)XafTypesInfo.Instance).FindEntityStore(typeof(XpoTypeInfoSource));
				if(xpoTypeInfoSource == null) {
					throw new InvalidOperationException("XafTypesInfo.PersistentEntityStore is null.");
				}
				// The lambda hands the object space the same UnitOfWork that is about to be
				// committed, so handlers work against the pending changes.
				using(IObjectSpace objectSpace = new ObjectSpaceWrapper(XafTypesInfo.Instance, xpoTypeInfoSource, () => session)) {
					// The cast expects the sender to be the DataServiceOperationEventArgs
					// instance. Committing is re-checked because subscribers may have left since
					// the check above.
					EventHandler eventHandlerWrapper = (sender, args) => {
						if(Committing != null) {
							Committing(this, (DataServiceOperationEventArgs)sender);
						}
					};
					// The commit runs inside the lifetime of the event args, and the using
					// disposes them once the commit returns or throws.
					using(DataServiceOperationEventArgs args = new UnitOfWorkDataServiceOperationEventArgs(objectSpace, session, eventHandlerWrapper)) {
						try {
							commitObjects = InternalCommitChanges(dictionary, objectsForDelete, objectsForSave, lockingOption, session, securedSessionObjectLayer);
						}
						catch(Exception) {
							throw;
						}
					}
				}
			}
			else {
				commitObjects = InternalCommitChanges(dictionary, objectsForDelete, objectsForSave, lockingOption, session, securedSessionObjectLayer);
			}
			// Permissions are gathered after the commit, so they reflect the saved state.
			return new SerializableSecurityObjectResult {
				CommitObjectStubsResult = commitObjects,
				ObjectPermissions = securedSessionObjectLayer.GetSecurityObjectsData()
			};
		}
		/// <summary>
		/// Returns only the selected rows; no permission data travels with them.
		/// </summary>
		public object[][] SelectData(XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, DevExpress.Data.Filtering.CriteriaOperator groupCriteria) {
			var securedSessionObjectLayer = GetSerializableObjectLayer();
			var selectData = securedSessionObjectLayer.SelectData(dictionary, query, properties, groupProperties, groupCriteria);
			return selectData;
		}
		public SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStub theObject, string[] props) {
			var securedSessionObjectLayer = GetSerializableObjectLayer();
			var objectLayerAsSerializableObjectLayer = (SerializableObjectLayer)securedSessionObjectLayer;
			var objectLayerResult = objectLayerAsSerializableObjectLayer.LoadDelayedProperties(dictionary, theObject, props);
			return objectLayerResult;
		}
		public SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStubCollection objects, string property) {
			var securedSessionObjectLayer = GetSerializableObjectLayer();
			var objectLayerAsSerializableObjectLayer = (SerializableObjectLayer)securedSessionObjectLayer;
			var objectLayerResult = objectLayerAsSerializableObjectLayer.LoadDelayedProperties(dictionary, objects, property);
			return objectLayerResult;
		}
		/// <summary>
		/// Used by every call except CommitObjects, so those calls never supply security data.
		/// </summary>
		protected SerializableSecuredObjectLayer GetSerializableObjectLayer() {
			return GetSerializableObjectLayer(null);
		}
		public bool CanLoadCollectionObjects() {
			return GetSerializableObjectLayer().CanLoadCollectionObjects;
		}
		public void Dispose() {
			session.Dispose();
		}
		/// <summary>
		/// Purging is not supported through this layer; every call throws.
		/// </summary>
		public PurgeResult Purge() {
			throw new InvalidOperationException();
		}
		public bool IsParentObjectToSave(XPDictionaryStub dictionary, XPObjectStub theObject) {
			var result = GetSerializableObjectLayer().IsParentObjectToSave(dictionary, theObject);
			return result;
		}
		public bool IsParentObjectToDelete(XPDictionaryStub dictionary, XPObjectStub theObject) {
			var result = GetSerializableObjectLayer().IsParentObjectToDelete(dictionary, theObject);
			return result;
		}
		public SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave() {
			var result = GetSerializableObjectLayer().GetParentObjectsToSave();
			return result;
		}
		public SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete() {
			var result = GetSerializableObjectLayer().GetParentObjectsToDelete();
			return result;
		}
		public string[] GetParentTouchedClassInfos() {
			var result = GetSerializableObjectLayer().GetParentTouchedClassInfos();
			return result;
		}
		public void CreateObjectType(string assemblyName, string typeName) {
			GetSerializableObjectLayer().CreateObjectType(assemblyName, typeName);
		}
		public object Do(string command, object args) {
			return ((DevExpress.Xpo.Helpers.ICommandChannel)GetSerializableObjectLayer()).Do(command, args);
		}
		/// <summary>
		/// Subscribing to this event switches CommitObjects onto the object-space path.
		/// </summary>
		public event EventHandler<DataServiceOperationEventArgs> Committing;
	}
}

/*
 * Runs on the client side as an XPO serializable object layer that forwards calls to an
 * IMiddleTierSerializableObjectLayer. Alongside the data, it keeps a
 * MiddleTierSecurityObjectsCache of permission objects. Each load adds the permissions returned
 * with its data to that cache. Each commit sends the whole cache up, then stores the returned
 * permissions under the keys produced by the commit. GetSecurityObjectData answers permission
 * lookups from this cache by type name and key. While the static OptimizeObjectLayer flag is on
 * (its default), parent-object queries are answered locally with empty or false results, and
 * CanLoadCollectionObjects needs no server call.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.ServiceModel;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp.Utils;
using DevExpress.Xpo;
using DevExpress.Xpo.Helpers;
using System.ComponentModel;
namespace DevExpress.ExpressApp.Security.ClientServer {
	public class MiddleTierSerializableObjectLayerClient : ISerializableObjectLayer, ISerializableObjectLayerProvider, ISerializableObjectLayerEx, ICommandChannel {
		/// <summary>
		/// May be shared with other clients through the two-argument constructor.
		/// ObjectSpaceFactory uses this so that several units of work read one cache.
		/// </summary>
		private MiddleTierSecurityObjectsCache securityObjectsCache;
		/// <summary>
		/// Created on first use and then returned by every later call, so all callers share one
		/// empty result object.
		/// </summary>
		private SerializableObjectLayerResult<XPObjectStubCollection> emptyObjectLayerResult;
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public static bool OptimizeObjectLayer { get; set; }
		static MiddleTierSerializableObjectLayerClient() {
			OptimizeObjectLayer = true;
		}
		public IMiddleTierSerializableObjectLayer SecuredObjectLayer { get; private set; }
		/// <summary>
		/// Gives this client its own fresh, unshared cache.
		/// </summary>
		public MiddleTierSerializableObjectLayerClient(IMiddleTierSerializableObjectLayer securedObjectLayer) : this(securedObjectLayer, new MiddleTierSecurityObjectsCache()) { }
		public MiddleTierSerializableObjectLayerClient(IMiddleTierSerializableObjectLayer securedObjectLayer, MiddleTierSecurityObjectsCache securityObjectsCache) {
			Guard.ArgumentNotNull(securedObjectLayer, "securedObjectLayer");
			Guard.ArgumentNotNull(securityObjectsCache, "securityObjectsCache");
			SecuredObjectLayer = securedObjectLayer;
			this.securityObjectsCache = securityObjectsCache;
		}
		public bool CanLoadCollectionObjects {
			get {
				// The OR short-circuits: with the flag on, the server is never asked.
				return OptimizeObjectLayer || SecuredObjectLayer.CanLoadCollectionObjects();
			}
		}
		public CommitObjectStubsResult[] CommitObjects(XPDictionaryStub dictionary, XPObjectStubCollection objectsForDelete, XPObjectStubCollection objectsForSave, LockingOption lockingOption) {
			// Every cached permission object is sent with each commit, whatever objects are being
			// saved.
			var securityData = securityObjectsCache.GetObjects();
			var serializableCommitObjectStubsResult = SecuredObjectLayer.CommitObjects(dictionary, objectsForDelete, objectsForSave, lockingOption, securityData);
			// Runs after the server commit so that keys assigned by the commit can be written into
			// the cache.
			UpdateSecurityObjectsCacheOnCommit(serializableCommitObjectStubsResult, objectsForSave);
			return serializableCommitObjectStubsResult.CommitObjectStubsResult;
		}
		/// <summary>
		/// For each returned permission object, the method finds the saved stub with the same key
		/// string and uses that stub's position to read the key from the commit results. Example:
		/// if the matching stub sits at index 1 and CommitObjectStubsResult[1].Key is 42, the
		/// object is cached with StringKey "42". If that entry is missing, the object keeps its own
		/// StringKey. Objects that match no saved stub are not cached.
		/// </summary>
		private void UpdateSecurityObjectsCacheOnCommit(SerializableSecurityObjectResult serializableCommitObjectStubsResult, XPObjectStubCollection objectsForSave) {
			foreach(var securityObject in serializableCommitObjectStubsResult.ObjectPermissions) {
				if(securityObject != null) {
					// Stubs with a null key never match. When several stubs share a key string,
					// the first one wins.
					var collectionObject = objectsForSave.Items.FirstOrDefault(p => p.Key != null && p.Key.ToString() == securityObject.StringKey);
					if(collectionObject != null) {
						var index = objectsForSave.IndexOf(collectionObject);
						object objStubKey = null;
						// This relies on the commit results being in the same order as
						// objectsForSave.
						if((serializableCommitObjectStubsResult.CommitObjectStubsResult != null) && (serializableCommitObjectStubsResult.CommitObjectStubsResult[index] != null)) {
							objStubKey = serializableCommitObjectStubsResult.CommitObjectStubsResult[index].Key;
						}
						var key = (objStubKey == null) ? securityObject.StringKey : objStubKey.ToString();
						securityObject.StringKey = key;
						securityObjectsCache.Add(securityObject);
					}
				}
			}
		}
		public void CreateObjectType(string assemblyName, string typeName) {
			SecuredObjectLayer.CreateObjectType(assemblyName, typeName);
		}
		public SerializableObjectLayerResult<XPObjectStubCollection[]> GetObjectsByKey(XPDictionaryStub dictionary, GetObjectStubsByKeyQuery[] queries) {
			var securedSessionObjectLayer = SecuredObjectLayer.GetObjectsByKey(dictionary, queries);
			// The cache only grows here; entries from earlier loads stay in it.
			securityObjectsCache.AddRange(securedSessionObjectLayer.ObjectPermissions);
			return securedSessionObjectLayer.SerializableObjectLayerResults;
		}
		public SerializableObjectLayerResult<XPObjectStubCollection> LoadCollectionObjects(XPDictionaryStub dictionary, string refPropertyName, XPObjectStub ownerObject) {
			var securedSessionObjectLayer = SecuredObjectLayer.LoadCollectionObjects(dictionary, refPropertyName, ownerObject);
			securityObjectsCache.AddRange(securedSessionObjectLayer.ObjectPermissions);
			return securedSessionObjectLayer.SerializableObjectLayerResult;
		}
		SerializableObjectLayerResult<XPObjectStubCollection> GetEmptyObjectLayerResult() {
			// A shared empty collection of capacity zero, paired with a new empty dictionary.
			return emptyObjectLayerResult = emptyObjectLayerResult ?? new SerializableObjectLayerResult<XPObjectStubCollection>(
				new XPDictionaryStub(), new XPObjectStubCollection(0));
		}
		/// <summary>
		/// Returns null unless both a type name and a key string can be derived and the cache holds
		/// a match.
		/// </summary>
		public ISecurityObject GetSecurityObjectData(object targetObject) {
			MiddleTierSecurityObject result = null;
			string targetName = null;
			string key = null;
			XafInstantFeedbackRecord instantFeedbackRecord = targetObject as XafInstantFeedbackRecord;
			if(instantFeedbackRecord != null) {
				targetName = instantFeedbackRecord.ObjectType.FullName;
				key = instantFeedbackRecord.ObjectKeyValue.ToString();
			}
			// If the target also provides class info, its class type and key property override
			// anything taken from the instant feedback record.
			IXPClassInfoProvider classInfoProvider = targetObject as IXPClassInfoProvider;
			if((classInfoProvider != null) && (classInfoProvider.ClassInfo != null)) {
				targetName = classInfoProvider.ClassInfo.ClassType.FullName;
				// A null key value leaves the key unset, so the lookup below is skipped.
				if((classInfoProvider.ClassInfo.KeyProperty != null) && (classInfoProvider.ClassInfo.KeyProperty.GetValue(targetObject) != null)) {
					key = classInfoProvider.ClassInfo.KeyProperty.GetValue(targetObject).ToString();
				}
			}
			if(!string.IsNullOrEmpty(targetName) && !string.IsNullOrEmpty(key)) {
				result = securityObjectsCache.Find(targetName, key);
			}
			return result;
		}
		public SerializableObjectLayerResult<XPObjectStubCollection[]> LoadObjects(XPDictionaryStub dictionary, ObjectStubsQuery[] queries) {
			var securedSessionObjectLayer = SecuredObjectLayer.LoadObjects(dictionary, queries);
			securityObjectsCache.AddRange(securedSessionObjectLayer.ObjectPermissions);
			return securedSessionObjectLayer.SerializableObjectLayerResults;
		}
		public PurgeResult Purge() {
			return SecuredObjectLayer.Purge();
		}
		public object[][] SelectData(XPDictionaryStub dictionary, ObjectStubsQuery query, CriteriaOperatorCollection properties, CriteriaOperatorCollection groupProperties, DevExpress.Data.Filtering.CriteriaOperator groupCriteria) {
			var selectData = SecuredObjectLayer.SelectData(dictionary, query, properties, groupProperties, groupCriteria);
			return selectData;
		}
		public ISerializableObjectLayer ObjectLayer {
			// This client exposes no inner layer; reading the property always throws
			// NotSupportedException.
			get { throw new NotSupportedException(); }
		}
		public SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToDelete() {
			// With the flag on, an empty result is returned and the server is not called.
			if(!OptimizeObjectLayer) {
				return SecuredObjectLayer.GetParentObjectsToDelete();
			}
			else {
				return GetEmptyObjectLayerResult();
			}
		}
		public SerializableObjectLayerResult<XPObjectStubCollection> GetParentObjectsToSave() {
			if(!OptimizeObjectLayer) {
				return SecuredObjectLayer.GetParentObjectsToSave();
			}
			else {
				return GetEmptyObjectLayerResult();
			}
		}
		public string[] GetParentTouchedClassInfos() {
			return SecuredObjectLayer.GetParentTouchedClassInfos();
		}
		public bool IsParentObjectToDelete(XPDictionaryStub dictionary, XPObjectStub theObject) {
			// With the flag on, this always answers false without calling the server.
			if(!OptimizeObjectLayer) {
				return SecuredObjectLayer.IsParentObjectToDelete(dictionary, theObject);
			}
			else {
				return false;
			}
		}
		public bool IsParentObjectToSave(XPDictionaryStub dictionary, XPObjectStub theObject) {
			if(!OptimizeObjectLayer) {
				return SecuredObjectLayer.IsParentObjectToSave(dictionary, theObject);
			}
			else {
				return false;
			}
		}
		public SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStubCollection objects, string property) {
			var result = SecuredObjectLayer.LoadDelayedProperties(dictionary, objects, property);
			return result;
		}
		public SerializableObjectLayerResult<object[]> LoadDelayedProperties(XPDictionaryStub dictionary, XPObjectStub theObject, string[] props) {
			var result = SecuredObjectLayer.LoadDelayedProperties(dictionary, theObject, props);
			return result;
		}
		public object Do(string command, object args) {
			return SecuredObjectLayer.Do(command, args);
		}
	}
}

/*
 * Lets permission checks run against XPO object spaces by picking one of three adapters based on
 * the object layer the session is stacked on: a secured session layer (integrated), a simple layer
 * (UI) or a serializable client layer (client-server). Each provider's CanHandle uses
 * SessionHelper to walk the session chain to the relevant session and tests its layer type.
 * CreateSecurityAdapter then yields the matching adapter. The client-server adapter answers
 * IsGranted from a string-keyed result dictionary, while the integrated and UI adapters supply an
 * object space over the innermost session. SecurityAdapterHelper registers all three providers
 * with IsGrantedAdapter.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp.Security.Adapters;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.Security.ClientServer;
using DevExpress.Data.Filtering;
using DevExpress.Xpo;
using DevExpress.ExpressApp.Xpo;
using DevExpress.Xpo.DB;
using System.Security.Principal;
using DevExpress.Xpo.Helpers;
using System.ComponentModel;
using DevExpress.Xpo.Metadata;
using DevExpress.Xpo.Logger;
using DevExpress.Xpo.DB.Exceptions;
using DevExpress.Data.Filtering.Exceptions;
using DevExpress.Persistent.Base;

namespace DevExpress.ExpressApp.Security.Xpo.Adapters {
	/// <summary>
	/// Shared base for the XPO providers: layer-type tests for CanHandle, a scope key per root
	/// session, a deletion check and lookup of cached member permissions.
	/// </summary>
	public abstract class XPOSecurityAdapterProviderBase : ISecurityAdapterProvider,
		ICheckIsDeletedObject, IMemberPermissionProvider {
		#region ISecurityAdapterProvider Members
		public abstract bool CanHandle(IObjectSpace objectSpace);
		public abstract bool CanHandle(object targetObject);
		public abstract ISecurityAdapter CreateSecurityAdapter();
		/// <summary>
		/// Only XPObjectSpace qualifies. GetSession stops at the first session whose layer is a
		/// SecuredSessionObjectLayer, or reaches the innermost session. For a UnitOfWork nested
		/// over a secured session, CanHandle&lt;SecuredSessionObjectLayer&gt; is therefore true.
		/// </summary>
		protected bool CanHandle<ObjectLayerType>(IObjectSpace objectSpace) where ObjectLayerType : IObjectLayer {
			bool result = false;
			XPObjectSpace xpObjectSpace = objectSpace as XPObjectSpace;
			if (xpObjectSpace != null) {
				result = (SessionHelper.GetSession(xpObjectSpace.Session).ObjectLayer is ObjectLayerType);
			}
			return result;
		}
		/// <summary>
		/// Same test driven by an object's own session; objects that provide no session, or a null
		/// one, give false.
		/// </summary>
		protected bool CanHandle<ObjectLayerType>(object targetObject) where ObjectLayerType : IObjectLayer {
			bool result = false;
			ISessionProvider sessionProvider = targetObject as ISessionProvider;
			if (sessionProvider != null && sessionProvider.Session != null) {
				result = (SessionHelper.GetSession(sessionProvider.Session).ObjectLayer is ObjectLayerType);
			}
			return result;
		}
		/// <summary>
		/// The key is the hash code of the innermost session, so object spaces nested over the same
		/// root session share one key; non-XPO object spaces all get 0.
		/// </summary>
		public int GetScopeKey(IObjectSpace objectSpace) {
			XPObjectSpace xpObjectSpace = objectSpace as XPObjectSpace;
			int scopeKey = 0;
			if (xpObjectSpace != null) {
				scopeKey = SessionHelper.GetRealSession(xpObjectSpace.Session).GetHashCode();
			}
			return scopeKey;
		}
		#endregion
		#region ICheckIsDeletedObject Members
		/// <summary>
		/// Objects without a session are reported as not deleted.
		/// </summary>
		public virtual bool IsDeletedObject(object targetObject) {
			bool result = false;
			ISessionProvider sessionProvider = targetObject as ISessionProvider;
			if (sessionProvider != null && sessionProvider.Session != null) {
				result = sessionProvider.Session.IsObjectMarkedDeleted(targetObject);
			}
			return result;
		}
		#endregion
		#region IMemberPermissionProvider Members
		/// <summary>
		/// The secured layer's cache is queried with the parent session's copy of the object, found
		/// by class info and key. Without a secured layer or class info this returns false and
		/// resultIsGranted stays false.
		/// </summary>
		public virtual bool TryGetIsGrantedCache(object targetObject, string memberName, out bool resultIsGranted) {
			bool cacheFound = false;
			resultIsGranted = false;
			ISessionProvider sessionProvider = targetObject as ISessionProvider;
			if (sessionProvider != null) {
				SecuredSessionObjectLayer serviceObjectLayer = SessionHelper.GetSession(sessionProvider.Session).ObjectLayer as SecuredSessionObjectLayer;
				IXPClassInfoProvider xpClassInfoProvider = targetObject as IXPClassInfoProvider;
				if (serviceObjectLayer != null && xpClassInfoProvider != null) {
					object localTargetObject = serviceObjectLayer.ParentSession.GetObjectByKey(xpClassInfoProvider.ClassInfo,
					  sessionProvider.Session.GetKeyValue(targetObject));
					cacheFound = serviceObjectLayer.TryGetIsGrantedCache(localTargetObject, memberName, out resultIsGranted);
				}
			}
			return cacheFound;
		}
		#endregion
	}
	public class XpoClientServerCachedRequestSecurityAdapterProvider : XPOSecurityAdapterProviderBase {
		public override ISecurityAdapter CreateSecurityAdapter() {
			return new XPOClientServerCachedRequestSecurityAdapter();
		}
		public override bool CanHandle(IObjectSpace objectSpace) {
			return CanHandle<SerializableObjectLayerClient>(objectSpace);
		}
		public override bool CanHandle(object targetObject) {
			return CanHandle<SerializableObjectLayerClient>(targetObject);
		}
	}
}

namespace DevExpress.ExpressApp.Security.Xpo.Adapters {
	/// <summary>
	/// Answers permission requests through IRequestSecurity, storing every answer in the dictionary
	/// given to SetRequestCache so repeated checks are served locally.
	/// </summary>
	public class XPOClientServerCachedRequestSecurityAdapter : SecurityAdapterBase, ISupportExternalRequestCache {
		#region ISupportExternalRequestCache Members
		public virtual void SetRequestCache(IDictionary<string, bool> requestCache) {
			this.requestCache = requestCache;
		}

		/// <summary>
		/// On a cache miss the single check expands into a batch of serializable requests sent in
		/// one IsGranted call. For example, three requests returning true, false, true are stored
		/// under their own hash keys. The final read relies on one of them hashing to the original
		/// key.
		/// </summary>
		private bool IsGrantedCore(IRequestSecurity requestSecurity, IObjectSpace objectSpace, Type objectType,
				string memberName, string operation, object targetRealtObject) {
			bool result;
			string requestHashCode = IsGrantedAdapterHelper.GetRequestHashCode(objectSpace, objectType, targetRealtObject, memberName, operation);
			if (!requestCache.TryGetValue(requestHashCode, out result)) {
				IList<SerializablePermissionRequest> serializableRequests = IsGrantedAdapterHelper.CreateSerializablePermissionRequest(objectSpace, objectType, targetRealtObject, memberName, operation);
				IList<bool> requestResults = requestSecurity.IsGranted(new List<IPermissionRequest>(serializableRequests.OfType<IPermissionRequest>()));
				for (int i = 0; i < serializableRequests.Count; i++) {
					string curRequestCache = IsGrantedAdapterHelper.GetRequestHashCode(objectSpace, serializableRequests[i].ObjectType,
						serializableRequests[i].TargetObjectHandle as object, serializableRequests[i].MemberName, serializableRequests[i].Operation);
					// Entries already present are kept; Add would throw on a duplicate key. The
					// out value is discarded because result is reassigned below.
					if (!requestCache.TryGetValue(curRequestCache, out result)) {
						requestCache.Add(curRequestCache, requestResults[i]);
					}
				}
				result = requestCache[requestHashCode];
			}
			return result;
		}
		/// <summary>
		/// New objects are checked as if no target were given, i.e. at type level. Objects not
		/// contained in this object space are left unhandled (handled = false) so the caller can
		/// resolve them another way.
		/// </summary>
		public override bool IsGranted(IRequestSecurity requestSecurity, IObjectSpace objectSpace, Type objectType,
			object targetObject, string memberName, string operation, out bool handled) {
			bool result = false;
			object targetRealtObject = targetObject;
			if (targetObject != null) {
				if (objectSpace.IsNewObject(targetObject)) {
					targetRealtObject = null;
				}
				if (!objectSpace.Contains(targetObject)) {
					handled = false;
					return false;
				}
			}
			result = IsGrantedCore(requestSecurity, objectSpace, objectType, memberName, operation, targetRealtObject);
			handled = true;
			return result;
		}
		#endregion
	}
}

namespace DevExpress.ExpressApp.Security.Xpo.Adapters {
	/// <summary>
	/// Adds permission prefetching and building permission dictionaries from a user object loaded
	/// by key.
	/// </summary>
	public abstract class XPOCreatePermissionsSecurityAdapterProviderBase : XPOSecurityAdapterProviderBase,
		ISupportCreatePermissions, IUpdatePermissionsProvider, ISupportPrefetchPermissionsProvider {
		#region ISupportPrefetchPermissionsProvider Members

		/// <summary>
		/// Finds the first collection member whose element type implements the role interface. For
		/// users it is IPermissionPolicyRole, and navigation permissions are added. Otherwise it is
		/// IOperationPermissionProvider. It then loads the listed paths for all roles in one
		/// PreFetch. Nothing happens without such a member or a session.
		/// </summary>
		public void PrefetchPermissionsProvider(object permissionsProvider) {
			if (permissionsProvider != null && (permissionsProvider is IXPClassInfoProvider)) {
				XPClassInfo classInfo = ((IXPClassInfoProvider)permissionsProvider).ClassInfo;
				if (classInfo != null) {
					Type roleType = permissionsProvider is IPermissionPolicyUser ? typeof(IPermissionPolicyRole) : typeof(IOperationPermissionProvider);
					XPMemberInfo roleCollectionProperty = classInfo.Members.Where(p => p.IsCollection && roleType.IsAssignableFrom(p.CollectionElementType.ClassType)).FirstOrDefault();
					if (roleCollectionProperty != null) {
						XPClassInfo roleClassInfo = roleCollectionProperty.CollectionElementType;
						IEnumerable roles = (IEnumerable)roleCollectionProperty.GetValue(permissionsProvider);
						if (permissionsProvider is ISessionProvider) {
							Session session = ((ISessionProvider)permissionsProvider).Session;
							if (session != null) {
								List<string> postFetchPropertyList = new List<string>() { "TypePermissions", "TypePermissions.ObjectPermissions", "TypePermissions.MemberPermissions" };
								if (permissionsProvider is IPermissionPolicyUser) {
									postFetchPropertyList.Add("NavigationPermissions");
								}
								session.PreFetch(roleClassInfo, roles, postFetchPropertyList.ToArray());
							}
						}
					}
				}
			}
		}

		#endregion

		#region IUpdatePermissionsProvider Members

		/// <summary>
		/// The cast throws for a non-XPO object space. The user is read from the innermost session,
		/// so changes pending in nested units of work are not seen; the result is null when the
		/// type cannot be instantiated there.
		/// </summary>
		public object GetUpdatedPermissionsProvider(IObjectSpace objectSpace, Type userType, object userID) {
			XPObjectSpace xpObjectSpace = (XPObjectSpace)objectSpace;
			object user = null;
			if (xpObjectSpace.CanInstantiate(userType)) {
				Session localSession = SessionHelper.GetRealSession(xpObjectSpace.Session);
				user = localSession.GetObjectByKey(userType, userID);
			}
			return user;
		}
		#endregion

		#region ISupportCreatePermissions Members

		/// <summary>
		/// A null user from the lookup is passed on unchanged to the extractor.
		/// </summary>
		public IPermissionDictionary CreatePermissionDictionary(IObjectSpace objectSpace, Type userType, object userID) {
			object user = GetUpdatedPermissionsProvider(objectSpace, userType, userID);
			return PermissionsExtractor.GetPermissionDictionaryFromUser(user);
		}
		#endregion
	}

	public class XpoIntegratedCachedRequestSecurityAdapterProvider : XPOCreatePermissionsSecurityAdapterProviderBase {
		public override bool CanHandle(IObjectSpace objectSpace) {
			return CanHandle<SecuredSessionObjectLayer>(objectSpace);
		}
		public override bool CanHandle(object targetObject) {
			return CanHandle<SecuredSessionObjectLayer>(targetObject);
		}
		public override ISecurityAdapter CreateSecurityAdapter() {
			return new XPOIntegratedCachedRequestSecurityAdapter();
		}
	}
}

namespace DevExpress.ExpressApp.Security.Xpo.Adapters {
	/// <summary>
	/// Supplies an object space that wraps the innermost session of a secured-layer stack instead
	/// of creating a new one.
	/// </summary>
	public class XPOIntegratedCachedRequestSecurityAdapter : RealObjectSecurityAdapterBase {
		public override IObjectSpace GetRealObjectSpace(IObjectSpace objectSpace) {
			XPObjectSpace xpObjectSpace = (XPObjectSpace)objectSpace;
			// The handler hands back the existing innermost session, which must be a UnitOfWork
			// for the cast to succeed.
			CreateUnitOfWorkHandler createUnitOfWork = () => (UnitOfWork)SessionHelper.GetRealSession(xpObjectSpace.Session);
			return new XPObjectSpace(xpObjectSpace.TypesInfo, XpoTypesInfoHelper.GetXpoTypeInfoSource(), createUnitOfWork);
		}
	}
}



namespace DevExpress.ExpressApp.Security.Xpo.Adapters {
	public static class XPOSecurityAdapterHelper {
		public static IEnumerable<ISecurityAdapterProvider> GetXpoCachedRequestSecurityAdapters() {
			return new ISecurityAdapterProvider[] {
				new XpoIntegratedCachedRequestSecurityAdapterProvider(),
				new XpoUICachedRequestSecurityAdapterProvider(),
				new XpoClientServerCachedRequestSecurityAdapterProvider()
			};
		}
	}

	/// <summary>
	/// GetRealSession follows every SessionObjectLayer parent to the innermost session. GetSession
	/// stops earlier at the first session whose layer is a SecuredSessionObjectLayer.
	/// </summary>
	internal static class SessionHelper {
		public static Session GetRealSession(Session session) {
			Session result = session;
			if (session.ObjectLayer is SessionObjectLayer) {
				result = GetRealSession(((SessionObjectLayer)session.ObjectLayer).ParentSession);
			}
			return result;
		}
		public static Session GetSession(Session session) {
			Session result = session;
			if (session.ObjectLayer is SessionObjectLayer) {
				if (session.ObjectLayer is SecuredSessionObjectLayer) {
					result = session;
				} else {
					result = GetSession(((SessionObjectLayer)session.ObjectLayer).ParentSession);
				}
			}
			return result;
		}
	}
}

namespace DevExpress.ExpressApp.Security.Xpo.Adapters {
	public class XpoUICachedRequestSecurityAdapterProvider : XPOCreatePermissionsSecurityAdapterProviderBase {
		public override ISecurityAdapter CreateSecurityAdapter() {
			return new XPOUICachedRequestSecurityAdapter();
		}
		public override bool CanHandle(IObjectSpace objectSpace) {
			return CanHandle<SimpleObjectLayer>(objectSpace);
		}
		public override bool CanHandle(object targetObject) {
			return CanHandle<SimpleObjectLayer>(targetObject);
		}
	}
}

namespace DevExpress.ExpressApp.Security.Xpo.Adapters {
	/// <summary>
	/// Reuses the given object space when it sits on a SimpleObjectLayer and has no pending
	/// changes. Otherwise it builds a separate object space, so checks read stored data rather than
	/// unsaved edits.
	/// </summary>
	public class XPOUICachedRequestSecurityAdapter : RealObjectSecurityAdapterBase {
		public override IObjectSpace GetRealObjectSpace(IObjectSpace objectSpace) {
			CreateUnitOfWorkHandler createCurrentUnitOfWork = null;
			XPObjectSpace xpObjectSpace = (XPObjectSpace)objectSpace;
			if (NeedCreateObjectSpace(xpObjectSpace)) {
				if (createCurrentUnitOfWork == null) {
					// Each unit of work created is fresh and shares the innermost session's object
					// layer rather than the session itself.
					createCurrentUnitOfWork = () => new UnitOfWork(SessionHelper.GetRealSession(xpObjectSpace.Session).ObjectLayer);
				}
				CreateUnitOfWorkHandler localCreateCurrentUnitOfWork = createCurrentUnitOfWork;
				xpObjectSpace = new XPObjectSpace(xpObjectSpace.TypesInfo, XpoTypesInfoHelper.GetXpoTypeInfoSource(), localCreateCurrentUnitOfWork);
				// The extra object space is disposed together with the one it was created for.
				objectSpace.Disposed += delegate { xpObjectSpace.Dispose(); };
			}
			return xpObjectSpace;
		}
		private bool NeedCreateObjectSpace(XPObjectSpace xpObjectSpace) {
			return !(xpObjectSpace.Session.ObjectLayer is SimpleObjectLayer) || xpObjectSpace.IsModified;
		}
	}
}

namespace DevExpress.ExpressApp.Security {
	public static class SecurityAdapterHelper {
		/// <summary>
		/// Defaults to caching permissions on first access.
		/// </summary>
		public static void Enable() {
			Enable(ReloadPermissionStrategy.CacheOnFirstAccess);
		}
		/// <summary>
		/// The integrated, UI and client-server providers are registered in that order.
		/// </summary>
		public static void Enable(ReloadPermissionStrategy reloadPermissionStrategy) {
			IsGrantedAdapter.Enable(new ISecurityAdapterProvider[]{
					new Xpo.Adapters.XpoIntegratedCachedRequestSecurityAdapterProvider(),
					new Xpo.Adapters.XpoUICachedRequestSecurityAdapterProvider(),
					new Xpo.Adapters.XpoClientServerCachedRequestSecurityAdapterProvider()}, 
					reloadPermissionStrategy);
		}
		/// <summary>
		/// Hidden from editors and help; it only turns off permission refreshing in
		/// IsGrantedAdapter.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never), DXHelpExclude(true)]
		public static void Disable() {
			DevExpress.ExpressApp.Security.Adapters.IsGrantedAdapter.DisableRefreshPermissions();
		}
	}
}

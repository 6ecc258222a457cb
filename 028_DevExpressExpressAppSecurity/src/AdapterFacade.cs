/*
 * Routes security questions about an object space or an object to the first registered adapter
 * provider that accepts it, and falls back to neutral results (0, null, false, or the unchanged
 * object) when none does. Each lookup walks the provider sequence in order with FirstOrDefault, so
 * earlier providers win when several accept the same input. Optional abilities such as updating or
 * prefetching permission providers, resolving real objects, checking deletion and reading a member
 * cache are found by type tests on the providers, or on an adapter a provider creates. Lookups
 * that find nothing write a verbose trace line and return null.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base.Tracing;
using DevExpress.ExpressApp.Security.Adapters;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp;

namespace DevExpress.ExpressApp.Security {
    [System.ComponentModel.DXHelpExcludeAttribute(true)]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)]
    public class AdapterFacade : IAdapterFacade {
        /// <summary>
        /// Enumerated again by every lookup, so a lazily built sequence is re-evaluated on each
        /// call.
        /// </summary>
        private IEnumerable<ISecurityAdapterProvider> adapterProviders;
        /// <summary>
        /// Guard rejects a null sequence. An empty one is accepted, and then every lookup finds no
        /// provider.
        /// </summary>
        public AdapterFacade(IEnumerable<ISecurityAdapterProvider> adapterProviders) {
            Guard.ArgumentNotNull(adapterProviders, "adapterProviders");
            this.adapterProviders = adapterProviders;
        }
        public Boolean CanHandle(IObjectSpace objectSpace) {
            return FindHandleSecurityAdapterProvider(objectSpace) != null;
        }
        /// <summary>
        /// Returns 0 when no provider accepts the object space, so 0 also serves as the "no scope"
        /// key.
        /// </summary>
        public int GetScopeKey(IObjectSpace objectSpace) {
            Guard.ArgumentNotNull(objectSpace, "objectSpace");
            ISecurityAdapterProvider securityAdapterProvider = FindHandleSecurityAdapterProvider(objectSpace);
            if(securityAdapterProvider == null) {
                return 0;
            }
            return securityAdapterProvider.GetScopeKey(objectSpace);
        }
        /// <summary>
        /// Returns null without searching the providers when providerType is null or the space is a
        /// NonPersistentObjectSpace. Otherwise the accepting provider must also implement
        /// IUpdatePermissionsProvider.
        /// </summary>
        public Object GetPermissionsProvider(IObjectSpace objectSpace, Type providerType, Object providerId) {
            Guard.ArgumentNotNull(objectSpace, "objectSpace");
            Object result = null;
            if(providerType != null && !(objectSpace is NonPersistentObjectSpace)) {
                ISecurityAdapterProvider securityAdapterProvider = FindHandleSecurityAdapterProvider(objectSpace);
                if(securityAdapterProvider != null) {
                    result = GetPermissionsProvider(objectSpace, providerType, providerId, securityAdapterProvider);
                }
            }
            return result;
        }
        /// <summary>
        /// Starts from the given object and space and replaces them only when the accepting
        /// provider's adapter resolves real objects. With a null target the real space is still
        /// returned, but the result stays null.
        /// </summary>
        public Object GetRealObject(Object targetObject, IObjectSpace objectSpace, out IObjectSpace realObjectSpace) {
            IRealObjectProvider realObjectProvider = GetRealObjectProvider(objectSpace);
            realObjectSpace = objectSpace;
            Object result = targetObject;
            if(realObjectProvider != null) {
                realObjectSpace = realObjectProvider.GetRealObjectSpace(objectSpace);
                if(targetObject != null) {
                    result = realObjectProvider.GetRealObject(targetObject, realObjectSpace);
                }
            }
            return result;
        }
        /// <summary>
        /// A null argument does nothing. Matching uses the prefetch provider's CanHandle on the
        /// permissions provider itself, not on an object space.
        /// </summary>
        public void PrefetchPermissionsProvider(object permissionsProvider) {
            if(permissionsProvider != null) {
                ISupportPrefetchPermissionsProvider prefetchPermissionsProvider = FindHandlePrefetchPermissionsProvider(permissionsProvider);
                if(prefetchPermissionsProvider != null) {
                    prefetchPermissionsProvider.PrefetchPermissionsProvider(permissionsProvider);
                }
            }
        }
        /// <summary>
        /// A null objectSpace gives false. With a target, the first provider implementing
        /// ICheckIsDeletedObject that accepts the object decides. With a null target, the result is
        /// true only when the space can instantiate the type and some provider accepts the space.
        /// </summary>
        public bool IsDeletedObject(IObjectSpace objectSpace, Type type, object targetObject) {
            bool result = false;
            if(objectSpace != null) {
                if(targetObject != null) {
                    ICheckIsDeletedObject adapter = FindHandleSecurityAdapterProvider(targetObject);
                    if(adapter != null) {
                        result = adapter.IsDeletedObject(targetObject);
                    }
                } else if(objectSpace.CanInstantiate(type) && FindHandleSecurityAdapterProvider(objectSpace) != null) {
                    result = true;
                }
            }
            return result;
        }
        /// <summary>
        /// Picks the first provider whose CanHandle accepts the space; the Guard check makes a null
        /// space fail here for every public caller that reaches it.
        /// </summary>
        private ISecurityAdapterProvider FindHandleSecurityAdapterProvider(IObjectSpace objectSpace) {
            Guard.ArgumentNotNull(objectSpace, "objectSpace");
            ISecurityAdapterProvider result = adapterProviders.FirstOrDefault<ISecurityAdapterProvider>(p => p.CanHandle(objectSpace));
            if(result == null) {
                Tracer.LogVerboseText(typeof(IsGrantedAdapter).Name + ".IsGranted - Compatible securityAdapterProvider is not found");
            }
            return result;
        }
        /// <summary>
        /// Creates a new adapter on each call and keeps it only if it implements
        /// IRealObjectProvider. A provider whose adapter lacks it yields null, and GetRealObject
        /// leaves the input unchanged.
        /// </summary>
        private IRealObjectProvider GetRealObjectProvider(IObjectSpace objectSpace) {
            ISecurityAdapterProvider adapterProvider = FindHandleSecurityAdapterProvider(objectSpace);
            IRealObjectProvider result = null;
            if(adapterProvider != null) {
                result = adapterProvider.CreateSecurityAdapter() as IRealObjectProvider;
            }
            return result;
        }
        /// <summary>
        /// Providers that do not implement IUpdatePermissionsProvider contribute nothing, so the
        /// public overload returns null for them.
        /// </summary>
        private object GetPermissionsProvider(IObjectSpace objectSpace, Type providerType, object providerId, ISecurityAdapterProvider securityAdapterProvider) {
            object result = null;
            if(securityAdapterProvider is IUpdatePermissionsProvider) {
                result = ((IUpdatePermissionsProvider)securityAdapterProvider).GetUpdatedPermissionsProvider(objectSpace, providerType, providerId);
            }
            return result;
        }
        /// <summary>
        /// Only providers implementing ISupportPrefetchPermissionsProvider are considered, tried in
        /// sequence order.
        /// </summary>
        private ISupportPrefetchPermissionsProvider FindHandlePrefetchPermissionsProvider(object targetObject) {
            Guard.ArgumentNotNull(targetObject, "targetObject");
            ISupportPrefetchPermissionsProvider result = adapterProviders.OfType<ISupportPrefetchPermissionsProvider>().FirstOrDefault<ISupportPrefetchPermissionsProvider>(p => p.CanHandle(targetObject));
            if(result == null) {
                Tracer.LogVerboseText(typeof(IsGrantedAdapter).Name + ".IsGranted - Compatible prefetchPermissionsProvider is not found");
            }
            return result;
        }
        /// <summary>
        /// Overload chosen by the argument's static type. An object-typed argument binds here, an
        /// IObjectSpace-typed one binds to the other lookup, and only providers implementing
        /// ICheckIsDeletedObject are considered.
        /// </summary>
        private ICheckIsDeletedObject FindHandleSecurityAdapterProvider(object targetObject) {
            Guard.ArgumentNotNull(targetObject, "targetObject");
            ICheckIsDeletedObject result = adapterProviders.OfType<ICheckIsDeletedObject>().FirstOrDefault<ICheckIsDeletedObject>(p => p.CanHandle(targetObject));
            if(result == null) {
                Tracer.LogVerboseText(typeof(IsGrantedAdapter).Name + ".IsGranted - Compatible securityAdapterProvider is not found");
            }
            return result;
        }
        #region IAdapterFacade Members
        /// <summary>
        /// Uses the first provider implementing IMemberPermissionProvider without asking CanHandle.
        /// With no such provider it returns false, and resultIsGranted is false.
        /// </summary>
        public bool TryGetIsGrantedCache(object targetObject, string memberName, out bool resultIsGranted) {
            bool result = false;
            resultIsGranted = false;
            IMemberPermissionProvider memberPermissionProvider = (IMemberPermissionProvider)adapterProviders.FirstOrDefault<ISecurityAdapterProvider>(p => p is IMemberPermissionProvider);
            if(memberPermissionProvider != null) {
                result = memberPermissionProvider.TryGetIsGrantedCache(targetObject, memberName, out resultIsGranted);
            }
            return result;
        }
        #endregion
    }
}

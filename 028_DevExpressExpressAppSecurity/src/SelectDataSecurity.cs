/*
 * Answers permission and criteria queries by passing each request to a processor looked up by the
 * request's runtime type, from the dictionary given at construction. Administrator status is
 * worked out once, through an AdministrativePermissionRequest if a processor for that type is
 * registered, and then kept. While it holds, every request is granted and every criteria list is
 * empty. Otherwise criteria come from the ServerPermissionRequest processor when it also
 * implements ISecurityCriteriaProvider2. Results for ordinary requests are kept in a per-instance
 * cache, while NoCacheablePermissionRequest wrappers skip the cache.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Security.Principal;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Security {
    public class SelectDataSecurity : ISelectDataSecurity, IRequestSecurity, ISecurityCriteriaProvider2, ISupportOptimizedPermissionRequestProcessor, IObjectSpaceLink {
        /// <summary>
        /// Keyed by the exact runtime type of a request. No base-type fallback is tried.
        /// </summary>
        private readonly IDictionary<Type, IPermissionRequestProcessor> processors;
        private bool useOptimizedPermissionRequestProcessor;
        /// <summary>
        /// Null until the first IsAdministrator call. After that it stays fixed for the life of
        /// this instance.
        /// </summary>
        private bool? isAdministrator;
        public IObjectSpace ObjectSpace {
            get;
            set;
        }
        bool ISupportOptimizedPermissionRequestProcessor.UseOptimizedPermissionRequestProcessor {
            get { return useOptimizedPermissionRequestProcessor; }
        }
        public SelectDataSecurity(IDictionary<Type, IPermissionRequestProcessor> processors) : this(processors, false) { }
        public SelectDataSecurity(IDictionary<Type, IPermissionRequestProcessor> processors, bool useOptimizedPermissionRequestProcessor) : this(processors, useOptimizedPermissionRequestProcessor, null) { }
        /// <summary>
        /// Holds granted results for cacheable requests, so a request the cache matches skips its
        /// processor.
        /// </summary>
        private RequestGrantedCache requestCache = new RequestGrantedCache();
        public SelectDataSecurity(IDictionary<Type, IPermissionRequestProcessor> processors, bool useOptimizedPermissionRequestProcessor, IObjectSpace objectSpace) {
            Guard.ArgumentNotNull(processors, "processors");
            this.processors = processors;
            this.useOptimizedPermissionRequestProcessor = useOptimizedPermissionRequestProcessor;
            ObjectSpace = objectSpace;
        }
        #region Implicit Support
        /// <summary>
        /// A request type with no entry throws KeyNotFoundException, with the type's full name in
        /// the message.
        /// </summary>
        public IPermissionRequestProcessor GetRequestProcessor(Type requestType) {
            IPermissionRequestProcessor result;
            if (!processors.TryGetValue(requestType, out result)) {
                string message = string.Format("The request processor for '{0}' is not found.",
                    requestType.FullName);
                throw new KeyNotFoundException(message);
            }
            return result;
        }
        private bool IsAdministrator() {
            if (!isAdministrator.HasValue) {
                // Without an administrative processor the user is treated as non-administrator,
                // which avoids the KeyNotFoundException that GetRequestProcessor would throw.
                if (!processors.Keys.Contains(typeof(AdministrativePermissionRequest))) {
                    isAdministrator = false;
                }
                else {
                    // Calls IsGrantedCore rather than IsGranted, because IsGranted would call back
                    // into IsAdministrator while the flag is still unset. The result also lands in
                    // requestCache.
                    isAdministrator = IsGrantedCore(new AdministrativePermissionRequest());
                }
            }
            return (bool)isAdministrator;
        }
        #endregion
        #region ISelectDataSecurity Members
        public IList<string> GetObjectCriteria(Type type) {
            if (IsAdministrator()) {
                return new string[] { };
            }
            // A ServerPermissionRequest processor must be registered, or this throws even for
            // criteria. A processor that is not a criteria provider yields an empty list, meaning
            // no filter.
            IPermissionRequestProcessor currentRequestProcessor = GetRequestProcessor(typeof(ServerPermissionRequest));
            ISecurityCriteriaProvider2 securityCriteriaProvider = currentRequestProcessor as ISecurityCriteriaProvider2;
            if (securityCriteriaProvider != null) {
                return securityCriteriaProvider.GetObjectCriteria(type);
            }
            return new string[] { };
        }
        public IList<string> GetMemberCriteria(Type type, string memberName) {
            if (IsAdministrator()) {
                return new string[] { };
            }
            IPermissionRequestProcessor currentRequestProcessor = GetRequestProcessor(typeof(ServerPermissionRequest));
            ISecurityCriteriaProvider2 securityCriteriaProvider = currentRequestProcessor as ISecurityCriteriaProvider2;
            if (securityCriteriaProvider != null) {
                return securityCriteriaProvider.GetMemberCriteria(type, memberName);
            }
            return new string[] { };
        }
        #endregion
        #region IRequestSecurity Members
        public bool IsGranted(IPermissionRequest permissionRequest) {
            // Administrators short-circuit, so no processor or cache is consulted.
            bool result = IsAdministrator();
            if (!result) {
                result = IsGrantedCore(permissionRequest);
            }
            return result;
        }
        private bool IsGrantedCore(IPermissionRequest permissionRequest) {
            Guard.ArgumentNotNull(permissionRequest, "permissionRequest");
            bool result = false;
            // The wrapper is unwrapped and the processor is chosen by the inner request's type.
            // The result is never stored, so each call asks the processor again.
            if (permissionRequest is NoCacheablePermissionRequest) {
                IPermissionRequest request = ((NoCacheablePermissionRequest)permissionRequest).permissionRequest;
                result = GetRequestProcessor(request.GetType()).IsGranted(request);
            }
            else if (!requestCache.TryGetValue(permissionRequest, out result)) {
                result = GetRequestProcessor(permissionRequest.GetType()).IsGranted(permissionRequest);
                requestCache.Set(permissionRequest, result);
            }
            return result;
        }
        public IList<bool> IsGranted(IList<IPermissionRequest> permissionRequests) {
            // Each item goes through IsGranted, so administrator short-circuiting and caching
            // apply per request.
            Guard.ArgumentNotNull(permissionRequests, "permissionRequests");
            List<bool> result = new List<bool>(permissionRequests.Count);
            for (int i = 0; i < permissionRequests.Count; i++) {
                result.Add(IsGranted(permissionRequests[i]));
            }
            return result;
        }
        #endregion
    }
}

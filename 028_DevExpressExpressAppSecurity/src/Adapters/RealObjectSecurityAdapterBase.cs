/*
 * Answers IsGranted by mapping the target object into a real object space that subclasses supply,
 * evaluating a ServerPermissionRequest against PermissionDictionary, and caching each answer under
 * the helper's request key. Permission checks for new objects, data view records and instant
 * feedback records skip the mapping.
 */
using System;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp;

namespace DevExpress.ExpressApp.Security.Adapters {
    public abstract class RealObjectSecurityAdapterBase : SecurityAdapterBase, ISupportPermissions, IRealObjectProvider{
        public IPermissionDictionary PermissionDictionary { get; set; }
        public RealObjectSecurityAdapterBase() {
        }
        #region IRealObjectProvider Members
        /// <summary>
        /// Maps the object with GetObject and returns null when it is deleted in the real space.
        /// </summary>
        public object GetRealObject(object targetObject, IObjectSpace realObjectSpace) {
            Guard.ArgumentNotNull(realObjectSpace, "realObjectSpace");
            object result = realObjectSpace.GetObject(targetObject);
            if(realObjectSpace.IsDeletedObject(result)) {
                result = null;
            }
            return result;
        }
        public abstract IObjectSpace GetRealObjectSpace(IObjectSpace objectSpace);
        #endregion
        #region ISecurityAdapter Members
        public override bool IsGranted(IRequestSecurity requestSecurity, IObjectSpace objectSpace, Type objectType, object targetObject, string memberName, string operation, out bool handled) {
            // Returns false and marks the request unhandled when there is no space or the target
            // is not in it.
            if(objectSpace == null || targetObject != null && !objectSpace.Contains(targetObject)) {
                handled = false;
                return false;
            }
            string requestHashCode = IsGrantedAdapterHelper.GetRequestHashCode(objectSpace, objectType, targetObject, memberName, operation);
            bool result = false;
            if(!requestCache.TryGetValue(requestHashCode, out result)) {
                object realTargetObject = null;
                IObjectSpace realObjectSpace = objectSpace;
                // A new object keeps a null target and the original space, so its check runs
                // without an object.
                if(!objectSpace.IsNewObject(targetObject)) {
                    realTargetObject = targetObject;
                    if(!(realTargetObject is XafDataViewRecord) && !(realTargetObject is XafInstantFeedbackRecord)) {
                        realObjectSpace = GetRealObjectSpace(objectSpace);
                        realTargetObject = GetRealObject(targetObject, realObjectSpace);
                    }
                }
                IPermissionRequest serverRequest = new ServerPermissionRequest(objectType, realTargetObject, memberName,
                 operation, new SecurityExpressionEvaluator(realObjectSpace), this.PermissionDictionary);
                result = requestSecurity.IsGranted(serverRequest);
                // The key was just found absent, so Add does not throw. Nothing here removes
                // entries, so an answer stays cached for this adapter's lifetime.
                requestCache.Add(requestHashCode, result);
            }
            handled = true;
            return result;
        }
        #endregion
    }
}

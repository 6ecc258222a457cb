/*
 * Abstract base for security adapters that gives subclasses a per-instance cache of IsGranted
 * answers keyed by request string. The default deletion check reports no object as deleted.
 */
using System;
using System.Collections.Generic;

namespace DevExpress.ExpressApp.Security.Adapters {
    public abstract class SecurityAdapterBase : ISecurityAdapter {
        public SecurityAdapterBase() {
        }
        #region ISecurityAdapter Members
        public abstract bool IsGranted(IRequestSecurity requestSecurity, DevExpress.ExpressApp.IObjectSpace objectSpace, Type objectType, Object targetObject, string memberName, string operation, out bool handled);
        protected IDictionary<string, bool> requestCache = new Dictionary<string, bool>();
        #endregion
        public virtual bool IsObjectMarkedDeleted(object targetObject) {
            return false;
        }
    }
}

using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Security {
    public class EmptySelectDataSecurity : ISelectDataSecurity, IRequestSecurity, ISecurityCriteriaProvider2 {
        #region ISelectDataSecurity Members
        public IList<string> GetObjectCriteria(Type type) {
            return new string[] { };
        }
        public IList<string> GetMemberCriteria(Type type,string memberName) {
            return new string[] { };
        }
        #endregion
        #region IRequestSecurity Members
        public bool IsGranted(IPermissionRequest permissionRequest) {
            return true;
        }
        public IList<bool> IsGranted(IList<IPermissionRequest> permissionRequests) {
            // A null list throws before any work. An empty list gives an empty result. Otherwise
            // there is one true per request, in input order.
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

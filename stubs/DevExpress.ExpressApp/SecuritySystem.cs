// Stand-in for the outside framework's security entry point: the application's current security strategy and the permission requests it answers.
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Security;

namespace DevExpress.ExpressApp.Security {
    /// <summary>A question put to the security system; requests with equal hash objects get the same answer.</summary>
    public interface IPermissionRequest {
        object GetHashObject();
    }
    public interface IRequestSecurity {
        bool IsGranted(IPermissionRequest permissionRequest);
        IList<bool> IsGranted(IList<IPermissionRequest> permissionRequests);
    }
}

namespace DevExpress.ExpressApp {
    /// <summary>The security strategy that the application uses; without one, or with one that answers no requests, everything is granted.</summary>
    public static class SecuritySystem {
        static ISecurityStrategyBase instance;
        public static ISecurityStrategyBase Instance { get { return instance; } }
        public static void SetInstance(ISecurityStrategyBase security) { instance = security; }
        public static object LogonParameters { get { return instance == null ? null : instance.LogonParameters; } }
        public static object CurrentUserId { get { return instance == null ? null : instance.UserId; } }
        public static string CurrentUserName { get { return instance == null || instance.UserName == null ? string.Empty : instance.UserName; } }
        public static bool IsGranted(IPermissionRequest permissionRequest) {
            var requestSecurity = instance as IRequestSecurity;
            return requestSecurity == null || requestSecurity.IsGranted(permissionRequest);
        }
    }
}

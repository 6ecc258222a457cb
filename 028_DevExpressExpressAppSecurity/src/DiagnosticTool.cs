/*
 * Produces an XML diagnostic log that shows how the current security system handles one permission
 * request. GetDiagnosticInfo creates a debuggable request whose logger is shared by every writer.
 * The writers record the request fields, the strategy settings and the administrator status as
 * sibling nodes. The request is then submitted to SecuritySystem.IsGranted, and the accumulated
 * log is read only after that. Each writer opens a node, adds attributes and calls ToParentLevel,
 * so the next node starts at the same level.
 */
using DevExpress.ExpressApp.Security.Adapters;
using DevExpress.Persistent.Base;
namespace DevExpress.ExpressApp.Security
{
    public static class DiagnosticTool
    {
        public static string GetDiagnosticInfo(IObjectSpace objectSpace, System.Type objectType, string operation, string memberName, object targetObject)
        {
            var securityRequest = new DebuggableServerPermissionRequest(objectSpace, objectType, operation, memberName, targetObject);
            WriteSecurityRequest(securityRequest.SecurityLogger, securityRequest);
            WriteSecuritySettings(objectSpace, securityRequest.SecurityLogger);
            WriteIsAdministrator(securityRequest.SecurityLogger);
            // The boolean result is discarded; the request carrying the logger is evaluated here,
            // and the log is read afterwards.
            SecuritySystem.IsGranted(securityRequest);
            return securityRequest.SecurityLogger.GetDiagnosticLog();
        }
        static void WriteSecurityRequest(XMLSecurityLogger securityLogger, DebuggableServerPermissionRequest serverPermissionRequest)
        {
            securityLogger.AddNode("RequestInfo");
            securityLogger.AddAttribute("ObjectType", serverPermissionRequest.ObjectType.FullName);
            securityLogger.AddAttribute("Operation", serverPermissionRequest.Operation);
            securityLogger.AddAttribute("MemberName", serverPermissionRequest.MemberName);
            securityLogger.AddAttribute("ContainsObject", (serverPermissionRequest.TargetObject != null).ToString());
            // AssociatedType may be null, in which case the attribute value is null rather than a
            // type name.
            securityLogger.AddAttribute("AssociatedType", serverPermissionRequest.AssociatedType == null ? null : serverPermissionRequest.AssociatedType.FullName);
            securityLogger.ToParentLevel();
        }
        static void WriteSecuritySettings(IObjectSpace objectSpace, ISecurityLogger securityLogger)
        {
            // The SecurityInfo node is written only when the active strategy is a
            // SecurityStrategyComplex; otherwise this method adds nothing to the log.
            var strategyComplex = SecuritySystem.Instance as SecurityStrategyComplex;
            if (strategyComplex != null)
            {
                securityLogger.AddNode("SecurityInfo");
                securityLogger.AddAttribute("AssociationPermissionsMode", strategyComplex.AssociationPermissionsMode.ToString());
                securityLogger.AddAttribute("UseOptimizedPermissionRequestProcessor", strategyComplex.UseOptimizedPermissionRequestProcessor.ToString());
                securityLogger.AddAttribute("SupportNavigationPermissionsForTypes", strategyComplex.SupportNavigationPermissionsForTypes.ToString());
                // For example, a user type implementing IPermissionPolicyUser is reported as
                // IPermissionPolicyUser, and any other user type is reported as
                // IOperationPermissionProvider.
                securityLogger.AddAttribute("UserInterface", (typeof(IPermissionPolicyUser).IsAssignableFrom(strategyComplex.UserType)) ? "IPermissionPolicyUser" : "IOperationPermissionProvider");
                securityLogger.AddAttribute("RolesMergingMode", strategyComplex.RolesMergingMode.ToString());
                securityLogger.AddAttribute("SecurityPermissionsCachingSystem", IsSupportPermissionCache(objectSpace).ToString());
                securityLogger.ToParentLevel();
            }
        }

        static void WriteIsAdministrator(ISecurityLogger securityLogger)
        {
            // A fresh AdministrativePermissionRequest, separate from the debuggable request, is
            // evaluated here, and only its boolean outcome is written as an attribute.
            bool isAdministrator = SecuritySystem.IsGranted(new AdministrativePermissionRequest());
            securityLogger.AddNode("AdministrativeRequestProcessor");
            securityLogger.AddAttribute("IsAdministrator", isAdministrator.ToString());
            securityLogger.ToParentLevel();
        }

        static bool IsSupportPermissionCache(IObjectSpace objectSpace)
        {
            var facade = new AdapterFacade(IsGrantedAdapter.GetAllAdapterProviders());
            return facade.CanHandle(objectSpace);
        }
    }
}

using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Security.ClientServer;
using DevExpress.ExpressApp.Security;
using DevExpress.Persistent.Base;
using System.ServiceModel;
namespace DevExpress.ExpressApp.Security {
	/// <summary>
	/// <para>Checks users' permissions to navigate to objects in the Security System.</para>
	/// </summary>
	public class NavigationPermissionRequestProcessor : IPermissionRequestProcessor {
	    const bool UseCacheDefaulValue = false;
	    IEnumerable<IEnumerable<IOperationPermission>> permissionsGroupedByRole;
	    IPermissionRequestProcessor permissionRequestProcessor;
	    bool supportNavigationPermissionsForTypes;
	    /// <summary>
	    /// Gets or sets whether caching of permissions for navigation is enabled.
	    /// </summary>
	    [EditorBrowsable(EditorBrowsableState.Never)][Browsable(false)][DXHelpExclude(true)][DefaultValue(UseCacheDefaulValue)] public static bool UseCache { get; set; }
	    static NavigationPermissionRequestProcessor() {
	        UseCache = UseCacheDefaulValue;
	    }
	    /// <summary>
	    /// Initializes a new instance of the DevExpress.ExpressApp.Security.NavigationPermissionRequestProcessor.
	    /// </summary>
	    /// <param name="permissionRequestProcessor">An IPermissionRequestProcessor interface descendant that provides and checks permissions.</param>
	    /// <param name="permissionsGroupedByRole">permissions of the context security permission policy role, grouped by role</param>
	    /// <param name="supportCompatibilityWithOldNavigationSystem">A Boolean value that indicates whether it is necessary to use the permissions for entire types to check the navigation permissions.</param>
	    public NavigationPermissionRequestProcessor(IPermissionRequestProcessor permissionRequestProcessor, IEnumerable<IEnumerable<IOperationPermission>> permissionsGroupedByRole, bool supportCompatibilityWithOldNavigationSystem) {
	        Guard.ArgumentNotNull(permissionRequestProcessor, "permissionRequestProcessor");
	        this.permissionRequestProcessor = permissionRequestProcessor;
	        this.permissionsGroupedByRole = permissionsGroupedByRole;
	        this.supportNavigationPermissionsForTypes = supportCompatibilityWithOldNavigationSystem;
	    }
	    /// <summary>
		/// <para>Initializes a new instance of the DevExpress.ExpressApp.Security.NavigationPermissionRequestProcessor.</para>
		/// </summary>
		/// <param name="permissionRequestProcessor">An IPermissionRequestProcessor interface descendant that provides and checks permissions.</param>
		/// <param name="permissionsProvider">permission policy user, such as IPermissionPolicyUser</param>
		/// <param name="supportCompatibilityWithOldNavigationSystem">A Boolean value that indicates whether it is necessary to use the permissions for entire types to check the navigation permissions.</param>
	    public NavigationPermissionRequestProcessor(IPermissionRequestProcessor permissionRequestProcessor, IPermissionPolicyUser permissionsProvider, bool supportCompatibilityWithOldNavigationSystem)
	            : this(permissionRequestProcessor, PermissionsExtractor.GetPermissionsGroupedByRole(permissionsProvider), supportCompatibilityWithOldNavigationSystem) {}
	    /// <summary>
	    /// Determines whether access to the secured resource, specified by the given request, is allowed.
	    /// </summary>
	    /// <param name="permissionRequest">An IPermissionRequest object that represents the secured resource.</param>
	    /// <returns>true if permission to access the secured resource is granted; otherwise false.</returns>
	    public bool IsGranted(IPermissionRequest permissionRequest) {
	        Guard.ArgumentNotNull(permissionRequest, "permissionRequest");
	        NavigationPermissionRequest navigationPermissionRequest = (NavigationPermissionRequest)permissionRequest;
	        return IsGrantedCore(navigationPermissionRequest);
	    }
	    /// <summary>
	    /// Returns Allow when some role grants a descendant of itemPath with no deny at that same
	    /// descendant path, so a parent stays reachable if anything beneath it is granted. A null
	    /// or empty path yields NotContainPermissions.
	    /// </summary>
	    SecurityPermissionStateResult IsGrantedAsParent(string itemPath) {
	        SecurityPermissionStateResult result = SecurityPermissionStateResult.NotContainPermissions;
	        if (!string.IsNullOrEmpty(itemPath)) {
	            foreach (IEnumerable<IOperationPermission> permissionsOfRole in permissionsGroupedByRole) {
	                IEnumerable<NavigationOperationStatePermission> navigationPermissionsOfRole = permissionsOfRole.OfType<NavigationOperationStatePermission>()
	                                                                                    .Where(p => IsParentItem(itemPath, p.ItemPath));
	                // The break leaves only this inner loop; later roles are still scanned, but
	                // result is never reset, so one granting role is enough.
	                foreach (var navigationPermission in navigationPermissionsOfRole.Where(p => p.IsGranted))
	                    if (!navigationPermissionsOfRole.Any(p => p.ItemPath == navigationPermission.ItemPath && !p.IsGranted)) {
	                        result = SecurityPermissionStateResult.Allow;
	                        break;
	                    }
	            }
	        }
	        return result;
	    }
	    /// <summary>
	    /// Looks in each role for the longest permission path that is a strict prefix of itemPath.
	    /// Example: for "A/B/C" with permissions on "A" and "A/B", the "A/B" entry decides.
	    /// </summary>
	    SecurityPermissionStateResult IsGrantedByParents(string itemPath) {
	        SecurityPermissionStateResult result = SecurityPermissionStateResult.NotContainPermissions;
	        if (!string.IsNullOrEmpty(itemPath)) {
	            foreach (IEnumerable<IOperationPermission> permissionsOfRole in permissionsGroupedByRole) {
	                IEnumerable<NavigationOperationStatePermission> allPermissions = permissionsOfRole.OfType<NavigationOperationStatePermission>();
	                NavigationOperationStatePermission lastPermission = allPermissions.Where(p => IsParentItem(p.ItemPath, itemPath))
	                    .OrderBy(p => p.ItemPath.Length).LastOrDefault();
	                if (lastPermission != null) {
	                    IEnumerable<NavigationOperationStatePermission> permissionsWithLastPolicyStatePermission = allPermissions.Where(p => p.ItemPath == lastPermission.ItemPath);
	                    // Several entries on the nearest parent path with any deny among them
	                    // count as Deny, so a deny wins over a grant on the same path within one
	                    // role.
	                    if (permissionsWithLastPolicyStatePermission.Count() > 1 && permissionsWithLastPolicyStatePermission.Any(p => !p.IsGranted)) {
	                        result = SecurityPermissionStateResult.Deny;
	                    } else if (lastPermission.IsGranted) {
	                        result = SecurityPermissionStateResult.Allow;
	                        // Allow from one role ends the scan; a Deny from this role can still
	                        // be replaced by Allow from a later role.
	                        break;
	                    } else {
	                        result = SecurityPermissionStateResult.Deny;
	                    }
	                }
	                // Even if parents deny, a granted descendant of itemPath in this role turns
	                // the result into Allow, in line with IsGrantedAsParent.
	                if (result != SecurityPermissionStateResult.Allow) {
	                    if (allPermissions.Where(p => IsParentItem(itemPath, p.ItemPath)).Any(p => p.IsGranted && !allPermissions.Any(d => d.ItemPath == p.ItemPath && !d.IsGranted))) {
	                        result = SecurityPermissionStateResult.Allow;
	                    }
	                }
	            }
	        }
	        return result;
	    }
	    /// <summary>
	    /// Plain ordinal-free prefix test, not segment-aware: "Ab" counts as parent of "Abc". Equal
	    /// paths are not parents because the child must be strictly longer. A null path in either
	    /// argument throws.
	    /// </summary>
	    static bool IsParentItem(string parentItemPath, string childItemPath) {
	        return childItemPath.IndexOf(parentItemPath) == 0 && childItemPath.Length > parentItemPath.Length;
	    }
	    /// <summary>
	    /// Asks the wrapped processor for the "Navigate" operation on the type, using every role's
	    /// permissions merged. An item with no target type is allowed here.
	    /// </summary>
	    SecurityPermissionStateResult IsGrantedResultByNativeProcessor(Type targetType, Object targetObject, IObjectSpace objectSpace) {
	        SecurityPermissionStateResult result = SecurityPermissionStateResult.NotContainPermissions;
	        if (targetType != null) {
	            ServerPermissionRequest permissionRequest = new ServerPermissionRequest(targetType, targetObject, null, "Navigate", new SecurityExpressionEvaluator(objectSpace), new PermissionDictionary(permissionsGroupedByRole.SelectMany(p => p)));
	            result = permissionRequestProcessor.IsGranted(permissionRequest) ? SecurityPermissionStateResult.Allow : SecurityPermissionStateResult.Deny;
	        } else {
	            result = SecurityPermissionStateResult.Allow;
	        }
	        return result;
	    }
	    /// <summary>
	    /// Considers only permissions whose ItemPath equals the requested path exactly.
	    /// </summary>
	    SecurityPermissionStateResult IsGrantedResultByItemPath(string itemPath) {
	        SecurityPermissionStateResult result = SecurityPermissionStateResult.NotContainPermissions;
	        if (!string.IsNullOrEmpty(itemPath)) {
	            IEnumerable<IEnumerable<NavigationOperationStatePermission>> permissionsByRoles = permissionsGroupedByRole.Select(p => p.OfType<NavigationOperationStatePermission>().Where(sp => sp.ItemPath == itemPath));
	            result = ProcessConflict(permissionsByRoles);
	        }
	        return result;
	    }
	    /// <summary>
	    /// Within a role, any deny makes the role Deny; a role with only grants is Allow and stops
	    /// the scan, so one fully granting role overrides denies from earlier roles. No entries at
	    /// all leaves NotContainPermissions.
	    /// </summary>
	    SecurityPermissionStateResult ProcessConflict(IEnumerable<IEnumerable<NavigationOperationStatePermission>> permissionsByRoles) {
	        SecurityPermissionStateResult result = SecurityPermissionStateResult.NotContainPermissions;
	        foreach (var permissions in permissionsByRoles) {
	            foreach (NavigationOperationStatePermission permission in permissions) {
	                if (permission.IsGranted) {
	                    result = SecurityPermissionStateResult.Allow;
	                } else {
	                    result = SecurityPermissionStateResult.Deny;
	                    break;
	                }
	            }
	            if (result == SecurityPermissionStateResult.Allow) {
	                break;
	            }
	        }
	        return result;
	    }
	    /// <summary>
	    /// Determines whether access to the secured resource, specified by the given request, is allowed.
	    /// </summary>
	    /// <param name="request">An IPermissionRequest object that represents the secured resource.</param>
	    /// <returns>true if permission to access the secured resource is granted; otherwise false.</returns>
	    protected virtual bool IsGrantedCore(NavigationPermissionRequest request) {
	        Guard.ArgumentNotNull(request, "request");
	        SecurityPermissionStateResult permissionStateResult = SecurityPermissionStateResult.NotContainPermissions;
	        // Always true on entry; kept so each step reads the same way.
	        if (permissionStateResult == SecurityPermissionStateResult.NotContainPermissions) {
	            permissionStateResult = IsGrantedAsParent(request.ItemPath);
	        }
	        if (permissionStateResult == SecurityPermissionStateResult.NotContainPermissions) {
	            permissionStateResult = IsGrantedResultByItemPath(request.ItemPath);
	        }
	        if (permissionStateResult == SecurityPermissionStateResult.NotContainPermissions) {
	            permissionStateResult = IsGrantedByParents(request.ItemPath);
	        }
	        // Type permissions are consulted only in compatibility mode, and they return Allow or
	        // Deny, so the policy fallback is never reached after them.
	        if (supportNavigationPermissionsForTypes && (permissionStateResult == SecurityPermissionStateResult.NotContainPermissions)) {
	            permissionStateResult = IsGrantedResultByNativeProcessor(request.TargetType, request.TargetObject, request.ObjectSpace);
	        }
	        return IsGrantedByPolicy(permissionStateResult);
	    }
	    bool IsGrantedByPolicy(SecurityPermissionStateResult securityPermissionStateResult) {
	        bool result = false;
	        switch (securityPermissionStateResult) {
	            case SecurityPermissionStateResult.Allow:
	                result = true;
	                break;
	            case SecurityPermissionStateResult.Deny:
	                result = false;
	                break;
	            case SecurityPermissionStateResult.NotContainPermissions:
	                result = IsGrantedByPolicy();
	                break;
	        }
	        return result;
	    }
	    bool IsGrantedByPolicy() {
	        bool result = false;
	        switch (GetPermissionPolicy()) {
	            case SecurityPermissionPolicy.AllowAllByDefault:
	                result = true;
	                break;
	            case SecurityPermissionPolicy.DenyAllByDefault:
	                result = false;
	                break;
	            // A read-only default still lets the user navigate, since navigation changes no
	            // data.
	            case SecurityPermissionPolicy.ReadOnlyAllByDefault:
	                result = true;
	                break;
	        }
	        return result;
	    }
	    /// <summary>
	    /// With no PermissionPolicy entries the result is DenyAllByDefault. When roles disagree the
	    /// most permissive wins: AllowAll over ReadOnlyAll over DenyAll.
	    /// </summary>
	    SecurityPermissionPolicy GetPermissionPolicy() {
	        SecurityPermissionPolicy result = SecurityPermissionPolicy.DenyAllByDefault;
	        List<SecurityPermissionPolicy> permissionPolicies = permissionsGroupedByRole.SelectMany(p => p).OfType<PermissionPolicy>()
	                                        .Select(p => p.SecurityPermissionPolicy).ToList();
	        if (permissionPolicies != null && permissionPolicies.Count > 0) {
	            if (permissionPolicies.All(p => p == permissionPolicies[0])) {
	                result = permissionPolicies[0];
	            } else if (permissionPolicies.Any(p => p == SecurityPermissionPolicy.AllowAllByDefault)) {
	                result = SecurityPermissionPolicy.AllowAllByDefault;
	            } else if (permissionPolicies.Any(p => p == SecurityPermissionPolicy.ReadOnlyAllByDefault)) {
	                result = SecurityPermissionPolicy.ReadOnlyAllByDefault;
	            } else {
	                result = SecurityPermissionPolicy.DenyAllByDefault;
	            }
	        }
	        return result;
	    }
	}
	/// <summary>
	/// Checks navigation permission requests against the permissions for the corresponding object types.
	/// </summary>
	public class RequestProcessorNavigationWrapper : IPermissionRequestProcessor {
	    private IPermissionRequestProcessor permissionRequestProcessor;
	    /// <summary>
	    /// Initializes a new instance of the DevExpress.ExpressApp.Security.RequestProcessorNavigationWrapper class.
	    /// </summary>
	    /// <param name="permissionRequestProcessor">An IPermissionRequestProcessor interface descendant that provides and checks permissions.</param>
	    public RequestProcessorNavigationWrapper(IPermissionRequestProcessor permissionRequestProcessor) {
	        Guard.ArgumentNotNull(permissionRequestProcessor, "permissionRequestProcessor");
	        this.permissionRequestProcessor = permissionRequestProcessor;
	    }
	    /// <summary>
	    /// Determines whether the specified permission request right should be given for the RequestProcessorNavigationWrapper.
	    /// </summary>
	    /// <param name="permissionRequest">An IPermissionRequest object that represents the secured resource.</param>
	    /// <returns>true if the request has no target type or navigation to the target type is granted; otherwise false.</returns>
	    public bool IsGranted(IPermissionRequest permissionRequest) {
	        // Throws InvalidCastException for any request that is not a
	        // NavigationPermissionRequest; no null guard here, so a null request fails with
	        // NullReferenceException.
	        NavigationPermissionRequest navigationPermissionRequest = (NavigationPermissionRequest)permissionRequest;
	        if (navigationPermissionRequest.TargetType != null) {
	            // Unlike the processor above, no PermissionDictionary is passed, so the wrapped
	            // processor decides with its own permissions.
	            ServerPermissionRequest request = new ServerPermissionRequest(navigationPermissionRequest.TargetType, navigationPermissionRequest.TargetObject, null, "Navigate", new SecurityExpressionEvaluator(navigationPermissionRequest.ObjectSpace));
	            return permissionRequestProcessor.IsGranted(request);
	        }
	        return true;
	    }
	}
	/// <summary>
	/// Serves as a server-side wrapper that processes serializable permission requests sent by remote clients.
	/// </summary>
	public class SerializablePermissionRequestProcessorWrapper : IPermissionRequestProcessor {
	    private IPermissionRequestProcessor requestProcessor;
	    private IObjectSpace objectSpace;
	    /// <summary>
	    /// Initializes a new instance of the DevExpress.ExpressApp.Security.SerializablePermissionRequestProcessorWrapper class.
	    /// </summary>
	    /// <param name="requestProcessor">An IPermissionRequestProcessor interface descendant that provides and checks permissions.</param>
	    /// <param name="objectSpace">An IObjectSpace object used to resolve target objects by their handles.</param>
	    public SerializablePermissionRequestProcessorWrapper(IPermissionRequestProcessor requestProcessor, IObjectSpace objectSpace) {
	        Guard.ArgumentNotNull(requestProcessor, "requestProcessor");
	        Guard.ArgumentNotNull(objectSpace, "objectSpace");
	        this.requestProcessor = requestProcessor;
	        this.objectSpace = objectSpace;
	    }
	    /// <summary>
	    /// Determines whether the specified permission request right should be given for the SerializablePermissionRequestProcessorWrapper.
	    /// </summary>
	    /// <param name="permissionRequest">An IPermissionRequest object that represents the secured resource.</param>
	    /// <returns>true if permission to access the secured resource is granted; otherwise false.</returns>
	    public bool IsGranted(IPermissionRequest permissionRequest) {
	        Guard.ArgumentNotNull(permissionRequest, "permissionRequest");
	        SerializablePermissionRequest serializablePermissionRequest = (SerializablePermissionRequest)permissionRequest;
	        // An empty or null handle means a type-level check with no target object.
	        object targetObject = string.IsNullOrEmpty(serializablePermissionRequest.TargetObjectHandle) ? null : objectSpace.GetObjectByHandle(serializablePermissionRequest.TargetObjectHandle);
	        ServerPermissionRequest request =
	            new ServerPermissionRequest(serializablePermissionRequest.ObjectType, targetObject, serializablePermissionRequest.MemberName, serializablePermissionRequest.Operation, new SecurityExpressionEvaluator(objectSpace));
	        return requestProcessor.IsGranted(request);
	    }
	}
	/// <summary>
	/// Serves as a server-side wrapper that processes serializable navigation permission requests sent by remote clients.
	/// </summary>
	public class SerializableNavigationPermissionRequestProcessorWrapper : IPermissionRequestProcessor {
	    private IPermissionRequestProcessor requestProcessor;
	    private IObjectSpace objectSpace;
	    /// <summary>
	    /// Initializes a new instance of the DevExpress.ExpressApp.Security.SerializableNavigationPermissionRequestProcessorWrapper class.
	    /// </summary>
	    /// <param name="requestProcessor">An IPermissionRequestProcessor interface descendant that provides and checks permissions.</param>
	    /// <param name="objectSpace">An IObjectSpace object used to resolve target objects by their handles.</param>
	    public SerializableNavigationPermissionRequestProcessorWrapper(IPermissionRequestProcessor requestProcessor, IObjectSpace objectSpace) {
	        Guard.ArgumentNotNull(requestProcessor, "requestProcessor");
	        Guard.ArgumentNotNull(objectSpace, "objectSpace");
	        this.requestProcessor = requestProcessor;
	        this.objectSpace = objectSpace;
	    }
	    /// <summary>
	    /// Determines whether the specified navigation permission request right should be given for the SerializableNavigationPermissionRequestProcessorWrapper.
	    /// </summary>
	    /// <param name="permissionRequest">An IPermissionRequest object that represents the secured resource.</param>
	    /// <returns>true if permission to access the secured resource is granted; otherwise false.</returns>
	    public bool IsGranted(IPermissionRequest permissionRequest) {
	        Guard.ArgumentNotNull(permissionRequest, "permissionRequest");
	        SerializableNavigationPermissionRequest serializableNavigationPermissionRequest = (SerializableNavigationPermissionRequest)permissionRequest;
	        // The handle is resolved in this wrapper's object space, which is also passed on to
	        // the navigation request.
	        object targetObject = string.IsNullOrEmpty(serializableNavigationPermissionRequest.TargetObjectHandle) ? null : objectSpace.GetObjectByHandle(serializableNavigationPermissionRequest.TargetObjectHandle);
	        NavigationPermissionRequest request =
	            new NavigationPermissionRequest(serializableNavigationPermissionRequest.ItemPath, serializableNavigationPermissionRequest.ObjectType, targetObject, objectSpace);
	        return requestProcessor.IsGranted(request);
	    }
	}
}

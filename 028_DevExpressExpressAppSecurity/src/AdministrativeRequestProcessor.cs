/*
 * Answers administrative permission requests by checking a permission dictionary for an
 * administrator permission. The three convenience constructors turn a user, an
 * operation-permission provider or a raw permission list into that dictionary through
 * PermissionsExtractor. Each then chains to the dictionary constructor, so every path stores the
 * same kind of lookup.
 */
using System.Collections.Generic;
using DevExpress.Persistent.Base;
using DevExpress.Persistent.Base.Security;
namespace DevExpress.ExpressApp.Security {
    public class AdministrativeRequestProcessor : PermissionRequestProcessorBase<AdministrativePermissionRequest> {
        private IPermissionDictionary permissionDictionary;
        public AdministrativeRequestProcessor(IPermissionPolicyUser permissionProvider)
            : this(PermissionsExtractor.GetPermissionDictionary(permissionProvider)) {
        }
        public AdministrativeRequestProcessor(IOperationPermissionProvider permissionProvider)
            : this(PermissionsExtractor.GetPermissionDictionary(permissionProvider)) {
        }
        public AdministrativeRequestProcessor(IEnumerable<IOperationPermission> permissionProvider)
            : this(PermissionsExtractor.GetPermissionDictionary(permissionProvider)) {
        }
        public AdministrativeRequestProcessor(IPermissionDictionary permissionProvider) {
            permissionDictionary = permissionProvider;
        }
        public override bool IsGranted(AdministrativePermissionRequest permissionRequest) {
            // The request's contents are not consulted: any IsAdministratorPermission in the
            // dictionary grants it, and none denies it.
            return permissionDictionary.FindFirst<IsAdministratorPermission>() != null;
        }
    }
}

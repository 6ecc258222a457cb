/*
 * Answers model-operation permission requests by checking a permission dictionary for a
 * ModelOperationPermission. Each non-dictionary constructor converts its user, provider or
 * permission list through PermissionsExtractor and assigns the result directly. IsGranted then
 * works against that one stored dictionary.
 */
using System.Collections.Generic;
using DevExpress.Persistent.Base;
using DevExpress.Persistent.Base.Security;
namespace DevExpress.ExpressApp.Security {
    public class ModelPermissionRequestProcessor : PermissionRequestProcessorBase<ModelOperationPermissionRequest> {
        private IPermissionDictionary permissionDictionary;
        public ModelPermissionRequestProcessor(IPermissionDictionary permissions) {
            permissionDictionary = permissions;
        }
        public ModelPermissionRequestProcessor(IPermissionPolicyUser permissionsProvider) {
            permissionDictionary = PermissionsExtractor.GetPermissionDictionary(permissionsProvider);
        }
        public ModelPermissionRequestProcessor(IOperationPermissionProvider permissionsProvider) {
            permissionDictionary = PermissionsExtractor.GetPermissionDictionary(permissionsProvider);
        }
        public ModelPermissionRequestProcessor(IEnumerable<IOperationPermission> permissionsProvider) {
            permissionDictionary = PermissionsExtractor.GetPermissionDictionary(permissionsProvider);
        }
        public override bool IsGranted(ModelOperationPermissionRequest permissionRequest) {
            // The request itself is ignored: any ModelOperationPermission in the dictionary grants
            // it, and its absence denies it.
            return permissionDictionary.FindFirst<ModelOperationPermission>() != null;
        }
    }
}

/*
 * Holds the security settings and logon state that SelectDataSecurityProvider reads when it
 * assembles permission request processors. It does no work beyond setting defaults.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.ExpressApp.MiddleTier;
using DevExpress.Persistent.Base;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Security {
    internal class SecuritySystemInfo {
        /// <summary>
        /// Defaults are navigation permissions for types on, the optimized processor on, Auto
        /// association mode and GrantedInAnyRole merging. UserType and the reference properties
        /// start null.
        /// </summary>
        public SecuritySystemInfo() {
            this.SupportNavigationPermissionsForTypes = true;
            this.UseOptimizedPermissionRequestProcessor = true;
            this.AssociationPermissionsMode = AssociationPermissionsMode.Auto;
            this.RolesMergingMode = RolesMergingMode.GrantedInAnyRole;
        }
        public Type UserType { get; set; }
        [EditorBrowsable(EditorBrowsableState.Never)]
        internal ObjectAccessModifier EnableAutoAssociationPermissionsModifier;
        public AssociationPermissionsMode AssociationPermissionsMode { get; set; }
        public bool UseOptimizedPermissionRequestProcessor { get; set; }
        public bool SupportNavigationPermissionsForTypes { get; set; }
        public RolesMergingMode RolesMergingMode { get; set; }
        /// <summary>
        /// A nested sequence. The optimized path keeps the grouping, the non-optimized path
        /// flattens it, and the other branch passes it to PermissionsExtractor.
        /// </summary>
        public IEnumerable<IEnumerable<IOperationPermission>> PermissionsGroupedByRole { get; set; }
        public IObjectSpace LogonObjectSpace { get; set; }
        public IAdapterFacade AdapterFacade { get; set; }
    }
}

/*
 * A persistent type-permission record stored in its parent class's table and tied to an owner
 * through an association. Whenever an operation flag or the target type changes, the base class
 * calls the hook overridden here. If the owner is a SecuritySystemRoleBase and the static
 * AutoAssociationPermissions switch is on, the hook forwards the operation and value to the role's
 * TypeAssociationPermissionsOwnerHelper.
 */
using System;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base;
using DevExpress.Xpo;

namespace DevExpress.ExpressApp.Security.Strategy {
    [MapInheritance(MapInheritanceType.ParentTable)]
    [System.ComponentModel.DisplayName(@"Type Operation Permissions")]
    [ImageName("BO_Security_Permission_Type")]
    public class SecuritySystemTypePermissionObject : SecuritySystemTypePermissionsObjectBase {
        public SecuritySystemTypePermissionObject(Session session) : base(session) { }
        [Association]
        [VisibleInListView(false)]
        [VisibleInDetailView(false)]
        public SecuritySystemTypePermissionsObjectOwner Owner {
            get { return GetPropertyValue<SecuritySystemTypePermissionsObjectOwner>("Owner"); }
            set {
                SetPropertyValue("Owner", value);
            }
        }
        /// <summary>
        /// With a null owner, or one that is not a role, the cast yields null and nothing is
        /// forwarded.
        /// </summary>
        protected override void OnPropertyChangedPermissions(string operation, bool value) {
            SecuritySystemRoleBase role = Owner as SecuritySystemRoleBase;
            if (role != null && SecuritySystemRoleBase.AutoAssociationPermissions) {
                role.TypeAssociationPermissionsOwnerHelper.FindAndSetAssociationTypePermission(this, operation, value);
            }
        }
    }
}

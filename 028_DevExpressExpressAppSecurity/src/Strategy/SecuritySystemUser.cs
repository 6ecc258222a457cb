/*
 * A persistent user in its parent class's table, linked to roles through the many-to-many
 * "Users-Roles" association. As a permission provider it contributes no permissions of its own and
 * exposes its roles as child providers, so its permissions come from its roles. A validation rule
 * blocks deleting the record whose Oid equals CurrentUserId(). Initialize attaches a new user to
 * the role named by the security strategy, creating that role as administrative if none is found.
 */
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Validation;
using DevExpress.Xpo;
using DevExpress.Persistent.Base;

namespace DevExpress.ExpressApp.Security.Strategy {
    [RuleCriteria("SecuritySystemUser_XPO_Prevent_delete_logged_in_user", DefaultContexts.Delete,
        "[Oid] != CurrentUserId()", "Cannot delete the current logged-in user. Please log in using another user account and retry.")]
    [MapInheritance(MapInheritanceType.ParentTable)]
    [System.ComponentModel.DisplayName(@"User")]
    public class SecuritySystemUser : SecuritySystemUserBase, IOperationPermissionProvider, ISecurityUserWithRoles, ICanInitialize {
        public SecuritySystemUser(Session session) : base(session) { }
        [Association("Users-Roles")]
        public XPCollection<SecuritySystemRole> Roles {
            get { return GetCollection<SecuritySystemRole>("Roles"); }
        }
        /// <summary>
        /// Builds a new list on each call and returns it wrapped read-only.
        /// </summary>
        protected virtual IEnumerable<ISecurityRole> GetSecurityRoles() {
            IList<ISecurityRole> result = new List<ISecurityRole>();
            foreach (SecuritySystemRole role in Roles) {
                result.Add(role);
            }
            return new System.Collections.ObjectModel.ReadOnlyCollection<ISecurityRole>(result);
        }

        protected virtual IEnumerable<IOperationPermission> GetPermissions() {
            return new IOperationPermission[] { };
        }
        protected virtual IEnumerable<IOperationPermissionProvider> GetChildPermissionProviders() {
            return new EnumerableConverter<IOperationPermissionProvider, SecuritySystemRole>(Roles);
        }
        IEnumerable<IOperationPermission> IOperationPermissionProvider.GetPermissions() {
            return GetPermissions();
        }
        IEnumerable<IOperationPermissionProvider> IOperationPermissionProvider.GetChildren() {
            return GetChildPermissionProviders();
        }
        IList<ISecurityRole> ISecurityUserWithRoles.Roles {
            get {
                IList<ISecurityRole> result = new List<ISecurityRole>();
                // Each role from GetSecurityRoles is cast to SecuritySystemRole. An override
                // yielding other role types makes this cast throw.
                foreach (SecuritySystemRole role in GetSecurityRoles()) {
                    result.Add(role);
                }
                return new System.Collections.ObjectModel.ReadOnlyCollection<ISecurityRole>(result);
            }
        }

        void ICanInitialize.Initialize(IObjectSpace objectSpace, SecurityStrategyComplex security) {
            // Runs only when RoleType is set and is SecuritySystemRole or a subclass. Otherwise
            // the user gets no role here.
            if (security.RoleType != null && typeof(SecuritySystemRole).IsAssignableFrom(security.RoleType)) {
                SecuritySystemRole role = (SecuritySystemRole)objectSpace.FindObject(security.RoleType,
                    new BinaryOperator("Name", security.NewUserRoleName));
                // When no role has NewUserRoleName, a new one is created with that name and marked
                // administrative.
                if (role == null) {
                    role = (SecuritySystemRole)objectSpace.CreateObject(security.RoleType);
                    role.Name = security.NewUserRoleName;
                    role.IsAdministrative = true;
                }
                // The link is added from the role side, through its Users collection.
                role.Users.Add(this);
            }
        }
    }
}

/*
 * Writes how permissions were evaluated into an ISecurityLogger as nested nodes. That covers the
 * resulting object or member criteria, plus the type, object and member permissions held by a
 * permission container. Every public method returns at once for an EmptySecurityLogger, so the
 * default logger does no work beyond that type check. Nodes added with the flag true are never
 * followed by ToParentLevel here. Nodes added with false or with no flag are always closed by
 * ToParentLevel after their children, and new entries must keep that pairing. Criteria strings
 * pass through UpdateTrueOrFalseCriteria so the constant criteria appear as readable words.
 */
using System;
using System.Linq;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Security {
    public static class SecurityLogExtension {
        /// <summary>
        /// Opens a member node holding the final criteria and writes only the member-level
        /// permission details under it.
        /// </summary>
        public static void WriteMemberCriteria(this ISecurityLogger logger, MemberPermissionsContainer permissionsContainer, string criteria) {
            if (logger is EmptySecurityLogger) {
                return;
            }
            logger.AddNode("MemberCriteria", false,
                new Tuple<string, string>("MemberName", permissionsContainer.MemberName),
                new Tuple<string, string>("Criteria", UpdateTrueOrFalseCriteria(criteria)));
            WriteMemberCriteria(logger, permissionsContainer);
            logger.ToParentLevel();
        }
        /// <summary>
        /// Uses "MemberCriteria" as the entry name.
        /// </summary>
        public static void WriteMemberCriteriaWithObjectAndTypePermissions(this ISecurityLogger logger, MemberPermissionsContainer permissionsContainer, string criteria) {
            if (logger is EmptySecurityLogger) {
                return;
            }
            WriteMemberCriteriaWithObjectAndTypePermissions(logger, permissionsContainer, criteria, "MemberCriteria");
        }
        /// <summary>
        /// Writes type, object and member details under entryName, which lets the association log
        /// nest two such entries under different names.
        /// </summary>
        public static void WriteMemberCriteriaWithObjectAndTypePermissions(this ISecurityLogger logger, MemberPermissionsContainer permissionsContainer, string criteria, string entryName) {
            if (logger is EmptySecurityLogger) {
                return;
            }
            logger.AddNode(entryName, false,
                new Tuple<string, string>("MemberName", permissionsContainer.MemberName),
                new Tuple<string, string>("Criteria", UpdateTrueOrFalseCriteria(criteria)));
            WriteTypePermission(logger, permissionsContainer);
            WriteObjectCriteria(logger, permissionsContainer);
            WriteMemberCriteria(logger, permissionsContainer);
            logger.ToParentLevel();
        }
        /// <summary>
        /// The outer node records the combined criteria. Its two children record the current
        /// member's and the associated member's own criteria with full detail.
        /// </summary>
        public static void WriteAssociationMemberCriteriaLog(this ISecurityLogger logger,
            MemberPermissionsContainer permissionsContainer, MemberPermissionsContainer associationContainer,
            string memberCriteria, string associationMemberCriteria, string resultCriteria) {
            if (logger is EmptySecurityLogger) {
                return;
            }
            logger.AddNode("MemberCriteria", false,
                new Tuple<string, string>("Criteria", UpdateTrueOrFalseCriteria(resultCriteria)),
                new Tuple<string, string>("MemberName", permissionsContainer.MemberName));
            WriteMemberCriteriaWithObjectAndTypePermissions(logger, permissionsContainer, memberCriteria, "CurrentMemberCriteria");
            WriteMemberCriteriaWithObjectAndTypePermissions(logger, associationContainer, associationMemberCriteria, "AssociatedMemberCriteria");
            logger.ToParentLevel();
        }
        public static void WriteObjectCriteria(this ISecurityLogger logger, ObjectPermissionsContainer permissionsContainer, string objectCriteria) {
            if (logger is EmptySecurityLogger) {
                return;
            }
            logger.AddNode("ObjectCriteria", false,
                new Tuple<string, string>("Criteria", UpdateTrueOrFalseCriteria(objectCriteria)));
            WriteTypePermission(logger, permissionsContainer);
            WriteObjectCriteria(logger, permissionsContainer);
            logger.ToParentLevel();
        }
        /// <summary>
        /// Writes a leaf node only when the container has a type permission.
        /// </summary>
        public static void WriteTypePermission(this ISecurityLogger logger, ObjectPermissionsContainer permissionsContainer) {
            if (logger is EmptySecurityLogger) {
                return;
            }
            if (permissionsContainer.TypePermission != null) {
                logger.AddNode("TypePermission", true,
                    new Tuple<string, string>("Type", permissionsContainer.TypePermission.ObjectType.FullName),
                    new Tuple<string, string>("IsGranted", GetStringValueFromIsGranted(permissionsContainer.TypePermission.IsGranted)));
            }
        }
        /// <summary>
        /// Nothing is written when there are no object permissions. Object permissions are written
        /// in order of their criteria string, not container order.
        /// </summary>
        public static void WriteObjectCriteria(this ISecurityLogger logger, ObjectPermissionsContainer permissionsContainer) {
            if (logger is EmptySecurityLogger || permissionsContainer.ObjectPermissions.Count() == 0) {
                return;
            }
            logger.AddNode("AllowObjectCriteria", true,
                new Tuple<string, string>("Criteria", UpdateTrueOrFalseCriteria(permissionsContainer.AllowObjectCriteria)));
            logger.AddNode("DenyObjectCriteria", true,
                new Tuple<string, string>("Criteria", UpdateTrueOrFalseCriteria(permissionsContainer.DenyObjectCriteria)));
            logger.AddNode("ObjectPermissions");
            foreach (ObjectOperationStatePermission item in permissionsContainer.ObjectPermissions.OrderBy(p => p.Criteria)) {
                logger.AddNode("ObjectPermission", true,
                    new Tuple<string, string>("Type", item.ObjectType.FullName),
                    new Tuple<string, string>("IsGranted", GetStringValueFromIsGranted(item.IsGranted)),
                    new Tuple<string, string>("Criteria", UpdateTrueOrFalseCriteria(item.Criteria)));
            }
            logger.ToParentLevel();
        }
        /// <summary>
        /// The member and member-criteria sections are written independently, each only when
        /// non-empty. Member permissions keep container order, while member-criteria permissions
        /// are sorted by criteria.
        /// </summary>
        public static void WriteMemberCriteria(this ISecurityLogger logger, MemberPermissionsContainer permissionsContainer) {
            if (logger is EmptySecurityLogger) {
                return;
            }
            if (permissionsContainer.MemberPermissions.Count() != 0) {
                logger.AddNode("AllowMemberCriteria", true,
                    new Tuple<string, string>("Criteria", UpdateTrueOrFalseCriteria(permissionsContainer.AllowMemberCriteria)));
                logger.AddNode("DenyMemberCriteria", true,
                    new Tuple<string, string>("Criteria", UpdateTrueOrFalseCriteria(permissionsContainer.DenyMemberCriteria)));
                logger.AddNode("MemberPermissions");
                foreach (MemberOperationStatePermission item in permissionsContainer.MemberPermissions) {
                    logger.AddNode("MemberPermission", true,
                        new Tuple<string, string>("Type", item.ObjectType.FullName),
                        new Tuple<string, string>("MemberName", item.MemberName),
                        new Tuple<string, string>("IsGranted", GetStringValueFromIsGranted(item.IsGranted)));
                }
                logger.ToParentLevel();
            }
            if (permissionsContainer.MemberCriteriaPermissions.Count() != 0) {
                logger.AddNode("MemberCriteriaPermissions");
                foreach (MemberCriteriaOperationStatePermission item in permissionsContainer.MemberCriteriaPermissions.OrderBy(p => p.Criteria)) {
                    logger.AddNode("MemberCriteriaPermission", true,
                        new Tuple<string, string>("Type", item.ObjectType.FullName),
                        new Tuple<string, string>("MemberName", item.MemberName),
                        new Tuple<string, string>("IsGranted", GetStringValueFromIsGranted(item.IsGranted)),
                        new Tuple<string, string>("Criteria", UpdateTrueOrFalseCriteria(item.Criteria)));
                }
                logger.ToParentLevel();
            }
        }
        /// <summary>
        /// Null becomes "" and then "True". Matching ignores case, so "DEFAULT" gives "FromPolicy".
        /// "1 = 0" gives "False", "1 = 1" gives "True", and any other text, such as "[Age] &gt;
        /// 18", is returned unchanged in its original casing.
        /// </summary>
        public static string UpdateTrueOrFalseCriteria(string criteria) {
            criteria = criteria ?? "";
            switch (criteria.ToLower()) {
                case "1 = 0":
                    criteria = "False";
                    break;
                case "1 = 1":
                case "":
                    criteria = "True";
                    break;
                case "default":
                    criteria = "FromPolicy";
                    break;
            }
            return criteria;
        }
        /// <summary>
        /// Writes the name of the permission state value that ObjectPermissionsContainer maps the
        /// boolean to.
        /// </summary>
        private static string GetStringValueFromIsGranted(bool isGranted) {
            return ObjectPermissionsContainer.ConvertBoolToPermissionStateResult(isGranted).ToString();
        }
    }
}

/*
 * Builds criteria text that decides which objects and members a read or other operation may touch,
 * extending the base select processor so that permissions held on the type at the other end of an
 * association also count. The overrides are the entry points. Object criteria and member criteria
 * fall back to criteria gathered from aggregated associations when the base result is the default
 * marker. Association members merge two containers: the member's own permissions, and those of the
 * associated type fetched through GetAssociationPermissionsContainer. Criteria from the associated
 * side pass through UpdateAssociationCriteria for the member before being combined, and each
 * association merge is written to Logger.
 */
namespace DevExpress.ExpressApp.Security {
    using Security;
    using System.Diagnostics.CodeAnalysis;
    using System.Linq;
    using DevExpress.ExpressApp.DC;
    using DevExpress.ExpressApp.Utils;
    using System;
    using System.Collections.Generic;

    /// <summary>
    /// Association-aware select processor; both constructors only forward to the base, one passing
    /// the association permissions mode on.
    /// </summary>
    public class AutoAssociationSelectCriteriaProcessor : SelectCriteriaProcessor {
        public AutoAssociationSelectCriteriaProcessor() : base() { }
        public AutoAssociationSelectCriteriaProcessor(AssociationPermissionsMode associationPermissionsMode) : base(associationPermissionsMode) { }
        /// <summary>
        /// A container counts as having rights if its type grant result is anything other than
        /// NotContainPermissions, or it holds at least one object permission, or
        /// AnyMemberPermissions finds member permissions. A grant or a deny both count.
        /// </summary>
        private static bool AnyRights(ObjectPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            return (permissionsContainer.IsTypeGrantedResult != SecurityPermissionStateResult.NotContainPermissions) ||
                permissionsContainer.ObjectPermissions.Any() ||
                AnyMemberPermissions(permissionsContainer);
        }
        #region GetAssociationMemberCriteria
        /// <summary>
        /// Merges the member's own container with the associated type's container. The first branch
        /// runs when neither side has a member grant kind and the type is not granted by policy.
        /// The else branch runs when at least one side has a grant kind, and there the granted side
        /// lets the other side contribute only its deny criteria.
        /// </summary>
        private string GetAssociationMemberCriteria(MemberPermissionsContainer permissionsContainer, MemberPermissionsContainer associationContainer, IMemberInfo memberInfo, bool needToUpdateAggregatedProperty = false) {
            string permissionsCriteria = defaultCriteria;
            string associationCriteria = defaultCriteria;
            string result;
            TypeOfMemberGranted permissionsTypeOfGranted = GetTypeOfMemberGranted(permissionsContainer);
            TypeOfMemberGranted associationTypeOfGranted = GetTypeOfMemberGranted(associationContainer);
            if ((permissionsTypeOfGranted == TypeOfMemberGranted.Nothing) &&
                    (associationTypeOfGranted == TypeOfMemberGranted.Nothing) &&
                    !permissionsContainer.IsTypeGrantedByPolicy) {
                // The member's own side has no rights at all, so the result rests only on the
                // associated type's deny-by-policy criteria, mapped onto the member.
                if (!AnyRights(permissionsContainer)) {
                    result = UpdateAssociationCriteria(memberInfo, GetCriteriaDenyByPolicy(associationContainer));
                    if (needToUpdateAggregatedProperty) {
                        result = UpdateAggregatedCriteria(memberInfo, result);
                    }
                } else if (!AnyRights(associationContainer)) {
                    result = GetCriteriaDenyByPolicy(permissionsContainer);
                } else {
                    // Both sides have some rights: each side's allow part is built, and the
                    // associated part is mapped onto the member (and onto the aggregated property
                    // when asked) before they are ORed.
                    permissionsCriteria = GetMemberCriteriaWithoutDenyMemberCriteria(permissionsContainer);
                    associationCriteria = GetMemberCriteriaWithoutDenyMemberCriteria(associationContainer);
                    associationCriteria = UpdateAssociationCriteria(memberInfo, associationCriteria);
                    if (needToUpdateAggregatedProperty) {
                        associationCriteria = UpdateAggregatedCriteria(memberInfo, associationCriteria);
                    }
                    string criteria = Or(permissionsCriteria, associationCriteria);
                    // If the OR is still the default marker, neither side allowed anything, so the
                    // result is false rather than unrestricted.
                    if (!IsDefaultCriteria(criteria)) {
                        string permissionsDenyCriteria = defaultCriteria;
                        // Each side's restricting filter depends on whether the other side
                        // contributed: if it did, the type-level allow criteria are used,
                        // otherwise the member-level ones.
                        if (!IsDefaultCriteria(associationCriteria)) {
                            permissionsDenyCriteria = GetCriteriaAllowByType(permissionsContainer);
                        } else {
                            permissionsDenyCriteria = GetCriteriaAllowByMember(permissionsContainer);
                        }
                        var associationDenyCriteria = defaultCriteria;
                        if (!IsDefaultCriteria(permissionsCriteria)) {
                            associationDenyCriteria = GetCriteriaAllowByType(associationContainer);
                        } else {
                            associationDenyCriteria = GetCriteriaAllowByMember(associationContainer);
                        }
                        associationDenyCriteria = UpdateAssociationCriteria(memberInfo, associationDenyCriteria);
                        if (needToUpdateAggregatedProperty) {
                            associationDenyCriteria = UpdateAggregatedCriteria(memberInfo, associationDenyCriteria);
                        }
                        // The ORed allow part is ANDed with both restricting filters, so an object
                        // passes only if both sides' filters also hold.
                        criteria = And(criteria, permissionsDenyCriteria);
                        result = And(criteria, associationDenyCriteria);
                    } else {
                        result = falseCriteria;
                    }
                }
            } else {
                // When the member itself is granted, the associated side adds only its deny
                // criteria; otherwise its criteria follow its own grant kind.
                if (permissionsTypeOfGranted != TypeOfMemberGranted.Nothing) {
                    associationCriteria = GetDenyCriteria(associationContainer);
                } else {
                    associationCriteria = GetMemberCriteriaByTypeOfMemberGranted(associationContainer, associationTypeOfGranted);
                }
                // A false associated part ends the merge at once; the exact string is compared, so
                // only the literal false value short-circuits here.
                if (associationCriteria == falseCriteria) {
                    if (needToUpdateAggregatedProperty) {
                        result = UpdateAggregatedCriteria(memberInfo, associationCriteria);
                    } else {
                        result = associationCriteria;
                    }
                } else {
                    // Mirror of the step above for the member's own side: if the associated side
                    // is granted, only the member's deny criteria are taken.
                    if (associationTypeOfGranted != TypeOfMemberGranted.Nothing) {
                        permissionsCriteria = GetDenyCriteria(permissionsContainer);
                    } else {
                        permissionsCriteria = GetMemberCriteriaByTypeOfMemberGranted(permissionsContainer, permissionsTypeOfGranted);
                    }
                    if (permissionsCriteria == falseCriteria) {
                        result = falseCriteria;
                    } else {
                        associationCriteria = UpdateAssociationCriteria(memberInfo, associationCriteria);
                        if (needToUpdateAggregatedProperty) {
                            associationCriteria = UpdateAggregatedCriteria(memberInfo, associationCriteria);
                        }
                        // Both parts are non-false here, so the association-mapped part is ANDed
                        // with the member's own part.
                        result = And(permissionsCriteria, associationCriteria);
                    }
                }
            }
            // The log gets both intermediate parts as well as the result; on the first branch they
            // may still hold their default values.
            SecurityLogExtension.WriteAssociationMemberCriteriaLog(Logger, permissionsContainer, associationContainer, permissionsCriteria, associationCriteria, result);
            return result;
        }
        /// <summary>
        /// Allow-member criteria widen the object-level part through Or. The object deny criteria
        /// are applied only when an object allow exists, so when AllowObjectCriteria is the default
        /// marker the result is just Or of that marker with AllowMemberCriteria.
        /// </summary>
        private static string GetMemberCriteriaWithoutDenyMemberCriteria(MemberPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            string result = permissionsContainer.AllowObjectCriteria;
            if (!IsDefaultCriteria(result)) {
                result = And(result, permissionsContainer.DenyObjectCriteria);
            }
            result = Or(result, permissionsContainer.AllowMemberCriteria);
            return result;
        }
        /// <summary>
        /// Used when neither side has a member grant kind but the member's own side has some
        /// rights. When the type is not granted by policy, an object allow on the associated side
        /// is mapped onto the member and combined with the member's own allow and deny criteria.
        /// Without such an object allow, member-level allows from both sides are ORed. When the
        /// type is granted by policy, only the member's object deny, optionally widened by its
        /// member allow, applies.
        /// </summary>
        private string GetMergedCriteriaWhenNoTypeOrMemberPermissions(MemberPermissionsContainer associationContainer, MemberPermissionsContainer permissionsContainer, IMemberInfo memberInfo) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            Guard.ArgumentNotNull(associationContainer, "associationContainer");
            string result = defaultCriteria;
            if (!permissionsContainer.IsTypeGrantedByPolicy) {
                if (!IsDefaultCriteria(associationContainer.AllowObjectCriteria)) {
                    result = And(associationContainer.AllowObjectCriteria, associationContainer.DenyObjectCriteria);
                    result = Or(result, associationContainer.AllowMemberCriteria);
                    // With a member allow on this side, the associated object criteria (restricted
                    // by this side's deny) are ORed with that allow, and the associated member
                    // deny still cuts the whole result.
                    if (!IsDefaultCriteria(permissionsContainer.AllowMemberCriteria)) {
                        result = UpdateAssociationCriteria(memberInfo, result);
                        result = And(result, GetDenyCriteria(permissionsContainer));
                        result = Or(permissionsContainer.AllowMemberCriteria, result);
                        result = And(result, UpdateAssociationCriteria(memberInfo, associationContainer.DenyMemberCriteria));
                    } else if (!IsDefaultCriteria(result)) {
                        result = And(result, associationContainer.DenyMemberCriteria);
                        result = UpdateAssociationCriteria(memberInfo, result);
                        result = And(result, GetDenyCriteria(permissionsContainer));
                    }
                } else {
                    if (!IsDefaultCriteria(permissionsContainer.AllowMemberCriteria)) {
                        string allowCriteria = UpdateAssociationCriteria(memberInfo, GetDenyCriteria(associationContainer));
                        result = And(permissionsContainer.AllowMemberCriteria, allowCriteria);
                    }
                    if (!IsDefaultCriteria(associationContainer.AllowMemberCriteria)) {
                        string allowCriteria = UpdateAssociationCriteria(memberInfo, And(associationContainer.AllowMemberCriteria, associationContainer.DenyMemberCriteria));
                        result = Or(result, allowCriteria);
                    }
                    // The member deny is applied only when some allow was found, so an empty
                    // result stays the default marker.
                    if (!IsDefaultCriteria(result)) {
                        result = And(permissionsContainer.DenyMemberCriteria, result);
                    }
                }
            } else {
                // Granted by policy with no object deny leaves the result at the default marker.
                if (!IsDefaultCriteria(permissionsContainer.DenyObjectCriteria)) {
                    result = permissionsContainer.DenyObjectCriteria;
                    if (!IsDefaultCriteria(permissionsContainer.AllowMemberCriteria)) {
                        string memberCriteria = And(permissionsContainer.AllowMemberCriteria, permissionsContainer.DenyMemberCriteria);
                        memberCriteria = And(memberCriteria, UpdateAssociationCriteria(memberInfo, GetDenyCriteria(associationContainer)));
                        result = Or(result, memberCriteria);
                    }
                }
            }
            return result;
        }
        /// <summary>
        /// Object-level variant of the association merge. When neither container is type-granted
        /// and neither holds a granted object permission, it hands off to the shared merge with the
        /// aggregated-property mapping enabled. Otherwise the member's grant kind picks the
        /// criteria below.
        /// </summary>
        private string GetAssociationMemberCriteriaForObject(MemberPermissionsContainer permissionsContainer, IMemberInfo memberInfo) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            var associationContainer = GetAssociationPermissionsContainer(memberInfo, permissionsContainer);
            if (!permissionsContainer.IsTypeGranted) {
                if (!permissionsContainer.ObjectPermissions.Any(p => p.IsGranted)) {
                    if (!associationContainer.IsTypeGranted) {
                        if (!associationContainer.ObjectPermissions.Any(p => p.IsGranted)) {
                            return GetAssociationMemberCriteria(permissionsContainer, associationContainer, memberInfo, true);
                        }
                    }
                }
            }
            string permissionsCriteria = defaultCriteria;
            string associationCriteria = defaultCriteria;
            var typeOfGranted = GetTypeOfMemberGranted(permissionsContainer);
            // Each case fills the member's own part and the associated part; both are ANDed after
            // the switch, so a part left at the default marker drops out only if the And treats
            // that marker as neutral.
            switch (typeOfGranted) {
                case TypeOfMemberGranted.Nothing:
                    if (permissionsContainer.IsTypeGrantedByPolicy) {
                        if (!IsDefaultCriteria(permissionsContainer.DenyObjectCriteria)) {
                            permissionsCriteria = permissionsContainer.DenyObjectCriteria;
                            if (!IsDefaultCriteria(permissionsContainer.AllowMemberCriteria)) {
                                string memberCriteria = And(permissionsContainer.AllowMemberCriteria, permissionsContainer.DenyMemberCriteria);
                                memberCriteria = And(memberCriteria, UpdateAssociationCriteria(memberInfo, GetDenyCriteria(associationContainer)));
                                permissionsCriteria = Or(permissionsCriteria, memberCriteria);
                            }
                        }
                    } else if (GetTypeOfMemberGranted(associationContainer) == TypeOfMemberGranted.Nothing) {
                        if (AnyRights(permissionsContainer)) {
                            associationCriteria = GetMergedCriteriaWhenNoTypeOrMemberPermissions(associationContainer, permissionsContainer, memberInfo);
                        } else {
                            if (permissionsContainer.IsTypeGrantedByPolicy) {
                                associationCriteria = UpdateAssociationCriteria(memberInfo, GetCriteriaAllowByPolicy(associationContainer));
                            } else {
                                associationCriteria = UpdateAssociationCriteria(memberInfo, GetCriteriaDenyByPolicy(associationContainer));
                            }
                        }
                    } else {
                        // The associated side has a grant kind, so the shared merge decides.
                        return GetAssociationMemberCriteria(permissionsContainer, associationContainer, memberInfo, true);
                    }
                    break;
                case TypeOfMemberGranted.AllowByType:
                    // Allowed by type adds criteria only when both an object deny and a member
                    // allow are present; otherwise both parts stay at the default marker.
                    if (!IsDefaultCriteria(permissionsContainer.DenyObjectCriteria) && !IsDefaultCriteria(permissionsContainer.AllowMemberCriteria)) {
                        permissionsCriteria = And(permissionsContainer.AllowMemberCriteria, permissionsContainer.DenyMemberCriteria);
                        associationCriteria = GetDenyCriteria(associationContainer);
                        associationCriteria = UpdateAssociationCriteria(memberInfo, associationCriteria);
                    }
                    break;
                // Allowed by member: the member allow criteria, plus the associated side's deny
                // mapped onto the member.
                case TypeOfMemberGranted.AllowByMember:
                    permissionsCriteria = GetCriteriaAllowByMember(permissionsContainer);
                    associationCriteria = GetDenyCriteria(associationContainer);
                    associationCriteria = UpdateAssociationCriteria(memberInfo, associationCriteria);
                    break;
                // Both deny cases reopen access only through a member allow, narrowed by the
                // member deny and the associated side's deny.
                case TypeOfMemberGranted.DenyByType:
                    permissionsCriteria = permissionsContainer.AllowMemberCriteria;
                    if (!IsDefaultCriteria(permissionsCriteria)) {
                        permissionsCriteria = And(permissionsCriteria, permissionsContainer.DenyMemberCriteria);
                        associationCriteria = GetDenyCriteria(associationContainer);
                        associationCriteria = UpdateAssociationCriteria(memberInfo, associationCriteria);
                    }
                    break;
                case TypeOfMemberGranted.DenyByMember:
                    permissionsCriteria = defaultCriteria;
                    if (!IsDefaultCriteria(permissionsContainer.AllowMemberCriteria)) {
                        permissionsCriteria = And(permissionsContainer.AllowMemberCriteria, permissionsContainer.DenyMemberCriteria);
                        associationCriteria = GetDenyCriteria(associationContainer);
                        associationCriteria = UpdateAssociationCriteria(memberInfo, associationCriteria);
                    }
                    break;
            }
            string result = And(permissionsCriteria, associationCriteria);
            SecurityLogExtension.WriteAssociationMemberCriteriaLog(Logger, permissionsContainer, associationContainer, permissionsCriteria, associationCriteria, result);
            return result;
        }
        #endregion
        /// <summary>
        /// When the base yields the default marker, the object's aggregated associations supply the
        /// criteria instead.
        /// </summary>
        protected override string GetObjectCriteriaCore(ObjectPermissionsContainer permissionsContainer) {
            string result = base.GetObjectCriteriaCore(permissionsContainer);
            if (IsDefaultCriteria(result)) {
                result = GetAggregatedCriteria(permissionsContainer);
            }
            return result;
        }
        /// <summary>
        /// Association members take the association-aware path; other members are processed only
        /// when they carry member permissions, leaving the default marker otherwise.
        /// </summary>
        protected override string AddLocalMemberCriteria(ObjectPermissionsContainer permissionsContainer, string memberCriteria, IMemberInfo memberInfo) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            string result = memberCriteria;
            MemberPermissionsContainer memberPermissions = new MemberPermissionsContainer(permissionsContainer, memberInfo.Name);
            string criteria = defaultCriteria;
            if (memberInfo.IsAssociation) {
                criteria = GetAssociationMemberCriteriaForObject(memberPermissions, memberInfo);
            } else if (AnyMemberPermissions(memberPermissions)) {
                criteria = GetMemberCriteriaFromMemberPermissions(memberPermissions);
            }
            // Equal strings are returned unchanged, which avoids ORing a criteria with itself.
            if (memberCriteria != criteria) {
                result = Or(memberCriteria, criteria);
            }
            return result;
        }
        /// <summary>
        /// Returns null when the target type or the member cannot be found.
        /// </summary>
        protected override string GetMemberCriteriaCore(MemberPermissionsContainer permissionsContainer) {
            var typeInfo = XafTypesInfo.Instance.FindTypeInfo(permissionsContainer.TargetType);
            var memberInfo = typeInfo?.FindMember(permissionsContainer.MemberName);
            if (memberInfo == null) {
                return null;
            }
            string result = GetMemberCriteriaCore(permissionsContainer, memberInfo);
            // For a non-association default member read without a policy grant, criteria from the
            // type's association members are folded in: ANDed when the member is granted, which
            // narrows access, and ORed when it is not, which widens it.
            if (!memberInfo.IsAssociation && (result != falseCriteria) && !string.IsNullOrEmpty(result) &&
                    PersistentMembersHelper.IsDefaultMember(typeInfo, memberInfo) && (permissionsContainer.Operation == "Read") &&
                    !permissionsContainer.IsTypeGrantedByPolicy) {
                string defaultMemberCriteria = GetAssociationCriteriaForDefaultMember(typeInfo, permissionsContainer.AssociatedType, permissionsContainer.Operation, permissionsContainer.Permissions);
                if (!IsDefaultCriteria(defaultMemberCriteria)) {
                    if (permissionsContainer.IsMemberGranted) {
                        result = And(result, defaultMemberCriteria);
                    } else {
                        result = Or(result, defaultMemberCriteria);
                    }
                }
            }
            // Still the default marker after that step, so aggregated associations supply the
            // result.
            if (IsDefaultCriteria(result)) {
                result = GetAggregatedCriteria(typeInfo, permissionsContainer.AssociatedType, permissionsContainer.Operation, permissionsContainer.Permissions);
            }
            return result;
        }
        [SuppressMessage("Microsoft.Design", "GCop719:ArgumentNamesAndParameterNamesShouldBeEqualWhenOverridingVirtualMembers")]
        protected override string GetAssociationMemberCriteria(MemberPermissionsContainer permissionsContainer, IMemberInfo memberInfo, bool needToUpdateAggregatedProperty = false) {
            var associationPermissions = GetAssociationPermissionsContainer(memberInfo, permissionsContainer);
            return GetAssociationMemberCriteria(permissionsContainer, associationPermissions, memberInfo, needToUpdateAggregatedProperty);
        }
        #region Aggregated Association Criteria
        /// <summary>
        /// Gathers every persistent association member of the type and ORs their criteria, logging
        /// the result under a "DefaultMember" node.
        /// </summary>
        private string GetAssociationCriteriaForDefaultMember(ITypeInfo typeInfo, Type associatedType, string operation, IEnumerable<IOperationPermission> permissions) {
            IEnumerable<IMemberInfo> defaultAssociations = PersistentMembersHelper.GetPersistentMembers(typeInfo).Where(p => p.IsAssociation);
            Logger.AddNode("DefaultMember", false);
            string result = GetAssociationCriteriaFromMembers(typeInfo.Type, associatedType, operation, defaultAssociations, permissions);
            Logger.AddAttribute("Criteria", result);
            Logger.ToParentLevel();
            return result;
        }
        /// <summary>
        /// Only associations whose opposite member is aggregated are considered.
        /// </summary>
        private string GetAggregatedCriteria(ITypeInfo typeInfo, Type associatedType, string operation, IEnumerable<IOperationPermission> permissions) {
            IEnumerable<IMemberInfo> aggregatedAssociations = PersistentMembersHelper.GetPersistentMembers(typeInfo).Where(p => p.IsAssociation && p.AssociatedMemberInfo.IsAggregated);
            return GetAssociationCriteriaFromMembers(typeInfo.Type, associatedType, operation, aggregatedAssociations, permissions);
        }
        private string GetAggregatedCriteria(ObjectPermissionsContainer permissionsContainer) {
            var typeInfo = XafTypesInfo.Instance.FindTypeInfo(permissionsContainer.TargetType);
            IEnumerable<IMemberInfo> aggregatedAssociations = PersistentMembersHelper.GetPersistentMembers(typeInfo).Where(p => p.IsAssociation && p.AssociatedMemberInfo.IsAggregated);
            return GetAssociationCriteriaFromMembers(permissionsContainer, aggregatedAssociations);
        }
        /// <summary>
        /// Each member gets its own container and association criteria, ORed together starting from
        /// the default marker; an empty member list returns that marker.
        /// </summary>
        private string GetAssociationCriteriaFromMembers(Type targetType, Type associatedType, string operation, IEnumerable<IMemberInfo> members, IEnumerable<IOperationPermission> permissions) {
            string result = defaultCriteria;
            foreach (IMemberInfo memberInfo in members) {
                MemberPermissionsContainer associationPermissions = new MemberPermissionsContainer(targetType, associatedType, operation, memberInfo.Name, permissions);
                string associationCriteria = GetAssociationMemberCriteria(associationPermissions, memberInfo, true);
                result = Or(result, associationCriteria);
            }
            return result;
        }
        /// <summary>
        /// Same fold, but each member container is derived from the object container instead of
        /// from explicit type, operation and permissions.
        /// </summary>
        private string GetAssociationCriteriaFromMembers(ObjectPermissionsContainer permissionsContainer, IEnumerable<IMemberInfo> members) {
            string result = defaultCriteria;
            foreach (IMemberInfo memberInfo in members) {
                MemberPermissionsContainer associationPermissions = new MemberPermissionsContainer(permissionsContainer, memberInfo.Name);
                string associationCriteria = GetAssociationMemberCriteria(associationPermissions, memberInfo, true);
                result = Or(result, associationCriteria);
            }
            return result;
        }
        #endregion
    }
}

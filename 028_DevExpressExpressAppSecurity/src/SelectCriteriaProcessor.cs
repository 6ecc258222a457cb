/*
 * Builds criteria strings that limit which objects of a type, and which of their members, a set of
 * operation permissions lets a caller act on. GetObjectCriteria and GetMemberCriteria wrap the
 * type, operation and permissions in a container and compute a core criteria. The protected
 * helpers choose how to combine allow and deny criteria depending on whether the member and the
 * type are allowed, denied or have no permission at all. If the result is still the "default"
 * marker, it becomes "1 = 0" or null according to the type-level policy. Create and Delete add
 * filters from association members, and other operations OR in per-member criteria. Each public
 * call can take a logger that is held only for that call.
 */
using System;
using System.Collections.Generic;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.DC;
using System.Linq;
using DevExpress.ExpressApp.Utils;

namespace DevExpress.ExpressApp.Security {
    public class SelectCriteriaProcessor {
        /// <summary>
        /// Marker for "nothing decided yet". Helpers pass it along and combine it. The public entry
        /// points replace any result that IsDefaultCriteria accepts before returning it.
        /// </summary>
        protected const string defaultCriteria = "default";
        /// <summary>
        /// Criteria that matches no object and is returned for denied access. In the other
        /// direction, a null result means no restriction, as GetCriteriaFromBool and the allow
        /// helpers show.
        /// </summary>
        protected const string falseCriteria = "1 = 0";
        protected const string trueCriteria = "1 = 1";
        /// <summary>
        /// Per-call logger. It is read through the Logger property, which fills in an empty logger
        /// when this field is null.
        /// </summary>
        private ISecurityLogger logger;
        /// <summary>
        /// Only read by UpdateAssociationCriteria. There, ExtendedAuto keeps a collection member's
        /// filter as a nested condition instead of dropping it to null.
        /// </summary>
        private readonly AssociationPermissionsMode _associationPermissionsMode = AssociationPermissionsMode.Auto;
        public SelectCriteriaProcessor() { }
        public SelectCriteriaProcessor(AssociationPermissionsMode associationPermissionsMode) {
            _associationPermissionsMode = associationPermissionsMode;
        }
        protected static string Or(string first, string second) {
            return CriteriaHelper.Or(first, second);
        }
        protected static string And(string first, string second) {
            return CriteriaHelper.And(first, second);
        }
        protected static bool IsDefaultCriteria(string criteria) {
            return CriteriaHelper.IsDefaultCriteria(criteria);
        }
        protected static bool AnyMemberPermissions(ObjectPermissionsContainer permissionsContainer) {
            return permissionsContainer.MemberPermissions.Any() || permissionsContainer.MemberCriteriaPermissions.Any();
        }
        /// <summary>
        /// Chooses the allow-by-type or deny-by-type rule from IsTypeGranted and records the
        /// outcome in the log. Called per member by AddLocalMemberCriteria, and only when that
        /// member has member permissions.
        /// </summary>
        protected string GetMemberCriteriaFromMemberPermissions(MemberPermissionsContainer permissionsContainer) {
            string memberCriteria = defaultCriteria;
            if (permissionsContainer.IsTypeGranted) {
                memberCriteria = GetMemberCriteriaAllowByType(permissionsContainer);
            }
            else {
                memberCriteria = GetMemberCriteriaDenyByType(permissionsContainer);
            }
            SecurityLogExtension.WriteMemberCriteria(Logger, permissionsContainer, memberCriteria);
            return memberCriteria;
        }
        /// <summary>
        /// Never returns null. With no logger set, it falls back to EmptySecurityLogger.Instance,
        /// so logging calls need no null checks. Setting null resets it to that fallback on the
        /// next read.
        /// </summary>
        protected ISecurityLogger Logger {
            get {
                if (logger == null) {
                    logger = EmptySecurityLogger.Instance;
                }
                return logger;
            }
            set { logger = value; }
        }
        /// <summary>
        /// The type is denied. If the member has no permission of its own, only the member deny
        /// criteria matter, and the result is null when there are none. Otherwise the member is
        /// visible only where its allow criteria hold, ANDed with its deny criteria. With no allow
        /// criteria the result stays at the default marker. Example: allow "A", deny "B" gives
        /// And("A", "B").
        /// </summary>
        private static string GetMemberCriteriaDenyByType(MemberPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            string memberCriteria = defaultCriteria;
            if (permissionsContainer.IsMemberGrantedResult == SecurityPermissionStateResult.NotContainPermissions) {
                memberCriteria = GetCriteriaAllowByMember(permissionsContainer);
            }
            else {
                if (!IsDefaultCriteria(permissionsContainer.AllowMemberCriteria)) {
                    memberCriteria = And(permissionsContainer.AllowMemberCriteria, permissionsContainer.DenyMemberCriteria);
                }
            }
            return memberCriteria;
        }
        /// <summary>
        /// The type is granted. The result stays at the default marker unless object-level deny
        /// criteria exist. Only then are member permissions applied, as in the deny branch. The one
        /// difference is that default member allow criteria are returned as they are instead of
        /// being combined.
        /// </summary>
        private static string GetMemberCriteriaAllowByType(MemberPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            string memberCriteria = defaultCriteria;
            if (!IsDefaultCriteria(permissionsContainer.DenyObjectCriteria)) {
                if (permissionsContainer.IsMemberGrantedResult == SecurityPermissionStateResult.NotContainPermissions) {
                    memberCriteria = GetCriteriaAllowByMember(permissionsContainer);
                }
                else {
                    memberCriteria = permissionsContainer.AllowMemberCriteria;
                    if (!IsDefaultCriteria(permissionsContainer.AllowMemberCriteria)) {
                        memberCriteria = And(permissionsContainer.AllowMemberCriteria, permissionsContainer.DenyMemberCriteria);
                    }
                }
            }
            return memberCriteria;
        }
        /// <summary>
        /// Used when the type has no explicit state and the policy denies it. Object allow AND
        /// object deny is ORed with the member allow criteria, then ANDed with the member deny
        /// criteria unless still default. Example: object allow "A", object deny "B", member allow
        /// "C", member deny "D" gives And(Or(And("A","B"),"C"),"D").
        /// </summary>
        protected static string GetCriteriaDenyByPolicy(MemberPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            string result = defaultCriteria;
            if (!IsDefaultCriteria(permissionsContainer.AllowObjectCriteria)) {
                result = And(permissionsContainer.AllowObjectCriteria, permissionsContainer.DenyObjectCriteria);
            }
            result = Or(result, permissionsContainer.AllowMemberCriteria);
            if (!IsDefaultCriteria(result)) {
                result = And(result, permissionsContainer.DenyMemberCriteria);
            }
            return result;
        }
        /// <summary>
        /// Used when the type has no explicit state and the policy grants it. Object deny criteria,
        /// if present, are ORed with the member allow criteria. The member deny criteria are always
        /// ANDed on, even onto the default marker.
        /// </summary>
        protected static string GetCriteriaAllowByPolicy(MemberPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            string result = defaultCriteria;
            if (!IsDefaultCriteria(permissionsContainer.DenyObjectCriteria)) {
                result = Or(permissionsContainer.DenyObjectCriteria, permissionsContainer.AllowMemberCriteria);
            }
            return And(result, permissionsContainer.DenyMemberCriteria);
        }
        /// <summary>
        /// A denied type must not leave the member open. If the policy combination is still
        /// default, the member becomes "1 = 0" (hidden).
        /// </summary>
        protected static string GetCriteriaDenyByType(MemberPermissionsContainer permissionsContainer) {
            string result = GetCriteriaDenyByPolicy(permissionsContainer);
            if (IsDefaultCriteria(result)) {
                return falseCriteria;
            }
            return result;
        }
        /// <summary>
        /// Same combination for a granted type, but a default result becomes null, which means no
        /// restriction.
        /// </summary>
        protected static string GetCriteriaAllowByType(MemberPermissionsContainer permissionsContainer) {
            string result = GetCriteriaAllowByPolicy(permissionsContainer);
            if (IsDefaultCriteria(result)) {
                return null;
            }
            return result;
        }
        protected static string GetCriteriaDenyByMember(MemberPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            return GetCriteriaDenyByMember(permissionsContainer.AllowMemberCriteria, permissionsContainer.DenyMemberCriteria);
        }
        /// <summary>
        /// Member explicitly denied: nothing is visible unless allow criteria exist. In that case
        /// the result is allow AND deny, otherwise "1 = 0".
        /// </summary>
        protected static string GetCriteriaDenyByMember(string allowCriteria, string denyCriteria) {
            if (!IsDefaultCriteria(allowCriteria)) {
                return And(allowCriteria, denyCriteria);
            }
            return falseCriteria;
        }
        protected static string GetCriteriaAllowByMember(MemberPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            return GetCriteriaAllowByMember(permissionsContainer.DenyMemberCriteria);
        }
        /// <summary>
        /// Member explicitly allowed: only its deny criteria restrict it. With none, the result is
        /// null (unrestricted).
        /// </summary>
        protected static string GetCriteriaAllowByMember(string denyCriteria) {
            if (!IsDefaultCriteria(denyCriteria)) {
                return denyCriteria;
            }
            return null;
        }
        /// <summary>
        /// Object-level criteria from the type's explicit state. An allowed type is limited only by
        /// object deny criteria. A denied type is open only where object allow criteria hold. Any
        /// state outside the three handled values throws.
        /// </summary>
        protected static string GetObjectCriteriaByTypeAndObjectPermissions(ObjectPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            switch (permissionsContainer.IsTypeGrantedResult) {
                case SecurityPermissionStateResult.Allow:
                    return GetCriteriaAllowByMember(permissionsContainer.DenyObjectCriteria);
                case SecurityPermissionStateResult.Deny:
                    return GetCriteriaDenyByMember(permissionsContainer.AllowObjectCriteria, permissionsContainer.DenyObjectCriteria);
                case SecurityPermissionStateResult.NotContainPermissions:
                    return GetObjectCriteriaWhenIsTypeGrantedResultNotContainPermissions(permissionsContainer);
                default:
                    throw new Exception();
            }
        }
        /// <summary>
        /// No explicit type permission. If the policy grants, the deny object criteria are returned
        /// unchanged. Otherwise allow AND deny is returned when allow criteria exist. Else the
        /// default marker is returned, which GetObjectCriteria later maps to "1 = 0" or null
        /// through the policy.
        /// </summary>
        protected static string GetObjectCriteriaWhenIsTypeGrantedResultNotContainPermissions(ObjectPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            if (permissionsContainer.IsTypeGrantedByPolicy) {
                return permissionsContainer.DenyObjectCriteria;
            }
            if (!IsDefaultCriteria(permissionsContainer.AllowObjectCriteria)) {
                return And(permissionsContainer.AllowObjectCriteria, permissionsContainer.DenyObjectCriteria);
            }
            return defaultCriteria;
        }
        /// <summary>
        /// Maps the granted kind to one of the criteria helpers. The Nothing case is decided by
        /// policy, choosing allow-by-policy or deny-by-policy from IsTypeGrantedByPolicy. An
        /// unlisted enum value throws.
        /// </summary>
        protected static string GetMemberCriteriaByTypeOfMemberGranted(MemberPermissionsContainer permissionsContainer, TypeOfMemberGranted typeOfMemberGranted) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            string criteria = defaultCriteria;
            switch (typeOfMemberGranted) {
                case TypeOfMemberGranted.Nothing:
                    if (permissionsContainer.IsTypeGrantedByPolicy) {
                        criteria = GetCriteriaAllowByPolicy(permissionsContainer);
                    }
                    else {
                        criteria = GetCriteriaDenyByPolicy(permissionsContainer);
                    }
                    break;
                case TypeOfMemberGranted.AllowByType:
                    criteria = GetCriteriaAllowByType(permissionsContainer);
                    break;
                case TypeOfMemberGranted.AllowByMember:
                    criteria = GetCriteriaAllowByMember(permissionsContainer);
                    break;
                case TypeOfMemberGranted.DenyByType:
                    criteria = GetCriteriaDenyByType(permissionsContainer);
                    break;
                case TypeOfMemberGranted.DenyByMember:
                    criteria = GetCriteriaDenyByMember(permissionsContainer);
                    break;
                default:
                    throw new Exception();
            }
            return criteria;
        }
        /// <summary>
        /// Turns a yes/no grant into criteria. Denied gives "1 = 0", and granted gives null,
        /// meaning no filter.
        /// </summary>
        protected static string GetCriteriaFromBool(bool isGranted) {
            if (!isGranted) {
                return falseCriteria;
            }
            else {
                return null;
            }
        }
        /// <summary>
        /// The member-level result takes priority. The type-level result is consulted only when the
        /// member result is neither Allow nor Deny. If the type has no Allow or Deny either, the
        /// result is Nothing.
        /// </summary>
        protected static TypeOfMemberGranted GetTypeOfMemberGranted(MemberPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionsContainer");
            TypeOfMemberGranted typeOfMemberGranted = TypeOfMemberGranted.Nothing;
            switch (permissionsContainer.IsMemberGrantedResult) {
                case SecurityPermissionStateResult.Allow:
                    typeOfMemberGranted = TypeOfMemberGranted.AllowByMember;
                    break;
                case SecurityPermissionStateResult.Deny:
                    typeOfMemberGranted = TypeOfMemberGranted.DenyByMember;
                    break;
                default:
                    switch (permissionsContainer.IsTypeGrantedResult) {
                        case SecurityPermissionStateResult.Allow:
                            typeOfMemberGranted = TypeOfMemberGranted.AllowByType;
                            break;
                        case SecurityPermissionStateResult.Deny:
                            typeOfMemberGranted = TypeOfMemberGranted.DenyByType;
                            break;
                    }
                    break;
            }
            return typeOfMemberGranted;
        }
        /// <summary>
        /// Create and Delete are checked per association member that has an opposite side. The
        /// member's criteria are added when the opposite side is aggregated, or when a granted type
        /// is being deleted. These member criteria are ANDed together, then ANDed with the
        /// object-level criteria. For Create on a granted type, the object-level criteria must also
        /// satisfy the Write permission.
        /// </summary>
        protected virtual string GetObjectCriteriaForDeleteOrCreate(ObjectPermissionsContainer permissionsContainer) {
            ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(permissionsContainer.TargetType);
            string memberCriteria = defaultCriteria;
            foreach (IMemberInfo memberInfo in PersistentMembersHelper.GetPersistentMembers(typeInfo)) {
                if (memberInfo.IsAssociation) {
                    if (memberInfo.AssociatedMemberInfo != null) {
                        // The association member is checked for "Write" regardless of the outer
                        // operation, because creating or deleting changes the link on that member.
                        MemberPermissionsContainer associationmemberPermissionsContainer = new MemberPermissionsContainer(permissionsContainer.TargetType, permissionsContainer.AssociatedType, "Write", memberInfo.Name, permissionsContainer.Permissions);
                        if (memberInfo.AssociatedMemberInfo.IsAggregated || (permissionsContainer.Operation == "Delete" && permissionsContainer.IsTypeGranted)) {
                            // Passing true adds the "member is null" alternative for aggregated
                            // owners in UpdateAggregatedCriteria.
                            string memberCriteriaByMemberInfo = GetAssociationMemberCriteria(associationmemberPermissionsContainer, memberInfo, true);
                            memberCriteria = And(memberCriteria, memberCriteriaByMemberInfo);
                        }
                    }
                }
            }
            string criteria = GetObjectCriteriaByTypeAndObjectPermissions(permissionsContainer);
            // Creating an object on a granted type also requires write access. The Write object
            // criteria are therefore ANDed onto the Create criteria.
            if ((permissionsContainer.Operation == "Create") && permissionsContainer.IsTypeGranted) {
                ObjectPermissionsContainer writePermissionsContainer = new ObjectPermissionsContainer(permissionsContainer.TargetType, permissionsContainer.AssociatedType, "Write", permissionsContainer.Permissions);
                criteria = And(criteria, GetObjectCriteriaByTypeAndObjectPermissions(writePermissionsContainer));
            }
            return And(criteria, memberCriteria);
        }

        /// <summary>
        /// Holds the supplied logger only for this call. It is cleared afterwards, so later calls
        /// without a logger use the empty logger.
        /// </summary>
        public string GetObjectCriteria(Type type, Type associatedType, string operation, IEnumerable<IOperationPermission> permissions, ISecurityLogger logger) {
            this.logger = logger;
            string result = GetObjectCriteria(type, associatedType, operation, permissions);
            Logger = null;
            return result;
        }

        public string GetObjectCriteria(Type type, Type associatedType, string operation, IEnumerable<IOperationPermission> permissions) {
            // Opens a log node that ToParentLevel closes below. GetReferenceCriteria calls this
            // overload inside its own node, so this pairing keeps the log tree balanced.
            Logger.AddNode("ResultObjectCriteria");
            ObjectPermissionsContainer permissionsContainer = new ObjectPermissionsContainer(type, associatedType, operation, permissions);
            string result = GetObjectCriteriaCore(permissionsContainer);
            // A result still at the default marker means nothing restricted or allowed the type
            // explicitly. The policy then decides between "1 = 0" and null.
            if (IsDefaultCriteria(result)) {
                result = GetCriteriaFromBool(permissionsContainer.IsTypeGrantedByPolicy);
            }
            Logger.AddAttribute("Criteria", SecurityLogExtension.UpdateTrueOrFalseCriteria(result));
            Logger.ToParentLevel();
            return result;
        }

        /// <summary>
        /// Create and Delete take the association-aware path. For other operations, the
        /// object-level criteria are used alone for Navigate, or when they are default and the
        /// policy grants the type. Otherwise the object-level criteria are ORed with the collected
        /// member criteria, so an object matching any member's criteria still qualifies.
        /// </summary>
        protected virtual string GetObjectCriteriaCore(ObjectPermissionsContainer permissionsContainer) {
            string result;
            if (permissionsContainer.Operation == "Delete" || permissionsContainer.Operation == "Create") {
                result = GetObjectCriteriaForDeleteOrCreate(permissionsContainer);
            }
            else {
                string criteria = GetObjectCriteriaByTypeAndObjectPermissions(permissionsContainer);
                SecurityLogExtension.WriteObjectCriteria(Logger, permissionsContainer, criteria);
                if (IsDefaultCriteria(criteria) && permissionsContainer.IsTypeGrantedByPolicy || permissionsContainer.Operation == "Navigate") {
                    result = criteria;
                }
                else {
                    string memberCriteria = defaultCriteria;
                    // Starts from the default marker and folds in each persistent member's
                    // criteria through the overridable AddLocalMemberCriteria.
                    ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(permissionsContainer.TargetType);
                    foreach (IMemberInfo memberInfo in PersistentMembersHelper.GetPersistentMembers(typeInfo)) {
                        memberCriteria = AddLocalMemberCriteria(permissionsContainer, memberCriteria, memberInfo);
                    }

                    result = Or(criteria, memberCriteria);
                }
            }
            return result;
        }

        /// <summary>
        /// Builds a container for one member and computes its criteria only if member permissions
        /// exist; otherwise the member contributes the default marker. The OR is skipped when the
        /// member criteria equal the accumulated value. For example, default followed by default
        /// stays default, and "A" followed by "A" stays "A".
        /// </summary>
        protected virtual string AddLocalMemberCriteria(ObjectPermissionsContainer permissionsContainer, string memberCriteria, IMemberInfo memberInfo) {
            MemberPermissionsContainer memberPermissionsContainer = new MemberPermissionsContainer(permissionsContainer, memberInfo.Name);
            string memberCriteriaByMemberInfo = defaultCriteria;
            if (AnyMemberPermissions(memberPermissionsContainer)) {
                memberCriteriaByMemberInfo = GetMemberCriteriaFromMemberPermissions(memberPermissionsContainer);
            }
            if (memberCriteria != memberCriteriaByMemberInfo) {
                memberCriteria = Or(memberCriteria, memberCriteriaByMemberInfo);
            }
            return memberCriteria;
        }
        /// <summary>
        /// For a collection member this returns the element type, because permissions apply to the
        /// related objects and not to the list.
        /// </summary>
        protected static Type GetAssociatedType(IMemberInfo memberInfo) {
            Guard.ArgumentNotNull(memberInfo, "memberInfo");
            if (memberInfo.IsList) {
                return memberInfo.ListElementType;
            }
            return memberInfo.MemberType;
        }
        /// <summary>
        /// Rewrites criteria written against the related type so they apply from the owning object
        /// through this member. The default marker, null, empty and "1 = 0" pass through unchanged.
        /// For a collection, ExtendedAuto produces "Name[criteria]" and other modes give null. A
        /// reference member is rewritten by SecurityUpdateCriteriaFilterVisitor using the member
        /// name.
        /// </summary>
        protected string UpdateAssociationCriteria(IMemberInfo memberInfo, string associationMemberCriteria) {
            Guard.ArgumentNotNull(memberInfo, "memberInfo");
            string result = associationMemberCriteria;
            if (!IsDefaultCriteria(associationMemberCriteria) && !string.IsNullOrEmpty(associationMemberCriteria) && associationMemberCriteria != falseCriteria) {
                if (memberInfo.IsList) {
                    if (_associationPermissionsMode == AssociationPermissionsMode.ExtendedAuto) {
                        result = string.Format("{0}[{1}]", memberInfo.Name, associationMemberCriteria);
                    }
                    else {
                        result = associationMemberCriteria == falseCriteria ? falseCriteria : null;
                    }
                }
                else {
                    result = new ClientServer.SecurityUpdateCriteriaFilterVisitor().Update(associationMemberCriteria, memberInfo.Name);
                }
            }
            return result;
        }
        /// <summary>
        /// Builds a container for the opposite member on the related type, with the current target
        /// type as its associated type. When the caller's AssociatedType derives from the member
        /// type, the more specific type is used. Example: member type Order with AssociatedType
        /// SpecialOrder makes SpecialOrder the target.
        /// </summary>
        protected static MemberPermissionsContainer GetAssociationPermissionsContainer(IMemberInfo memberInfo, ObjectPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(memberInfo, "memberInfo");
            IMemberInfo associatedMemberInfo = memberInfo.AssociatedMemberInfo;
            if (memberInfo.IsAssociation && (associatedMemberInfo != null)) {
                Type memberType = GetAssociatedType(memberInfo);
                if ((permissionsContainer.AssociatedType != null) && memberType.IsAssignableFrom(permissionsContainer.AssociatedType)) {
                    memberType = permissionsContainer.AssociatedType;
                }
                return new MemberPermissionsContainer(memberType, permissionsContainer.TargetType, permissionsContainer.Operation, associatedMemberInfo.Name, permissionsContainer.Permissions);
            }
            // Null comes back for non-associations and for one-sided associations; the caller
            // then skips the related-side filter.
            return null;
        }
        /// <summary>
        /// Same mapping as GetMemberCriteriaByTypeOfMemberGranted, except that Nothing always uses
        /// the allow-by-policy combination whatever IsTypeGrantedByPolicy says.
        /// </summary>
        protected static string GetDenyCriteria(MemberPermissionsContainer permissionsContainer) {
            TypeOfMemberGranted typeOfMemberGranted = GetTypeOfMemberGranted(permissionsContainer);
            string result = defaultCriteria;
            switch (typeOfMemberGranted) {
                case TypeOfMemberGranted.Nothing:
                    result = GetCriteriaAllowByPolicy(permissionsContainer);
                    break;
                case TypeOfMemberGranted.AllowByType:
                    result = GetCriteriaAllowByType(permissionsContainer);
                    break;
                case TypeOfMemberGranted.AllowByMember:
                    result = GetCriteriaAllowByMember(permissionsContainer);
                    break;
                case TypeOfMemberGranted.DenyByType:
                    result = GetCriteriaDenyByType(permissionsContainer);
                    break;
                case TypeOfMemberGranted.DenyByMember:
                    result = GetCriteriaDenyByMember(permissionsContainer);
                    break;
                default:
                    throw new Exception();
            }
            return result;
        }

        /// <summary>
        /// An association member is allowed where its own criteria hold AND where the opposite
        /// side's criteria allow it. The opposite side's criteria are first rewritten for this
        /// member, and optionally widened for aggregated owners.
        /// </summary>
        protected virtual string GetAssociationMemberCriteria(MemberPermissionsContainer permissionsContainer, IMemberInfo memberInfo, bool needToUpdateAggregatedProperty = false) {
            TypeOfMemberGranted typeOfMemberGranted = GetTypeOfMemberGranted(permissionsContainer);
            string criteria = GetMemberCriteriaByTypeOfMemberGranted(permissionsContainer, typeOfMemberGranted);
            MemberPermissionsContainer associationPermissionsContainer = GetAssociationPermissionsContainer(memberInfo, permissionsContainer);
            // Without an opposite member there is no related-side filter, and the default marker
            // leaves the member criteria unchanged in the And below.
            string denyCriteria = associationPermissionsContainer != null ? GetDenyCriteria(associationPermissionsContainer) : defaultCriteria;
            denyCriteria = UpdateAssociationCriteria(memberInfo, denyCriteria);
            if (needToUpdateAggregatedProperty) {
                denyCriteria = UpdateAggregatedCriteria(memberInfo, denyCriteria);
            }
            return And(criteria, denyCriteria);
        }
        /// <summary>
        /// Applies only when the criteria are real (not null, empty or default) and the opposite
        /// side is aggregated. It ORs in "member is null" so objects that have no owner on that
        /// member still pass.
        /// </summary>
        protected static string UpdateAggregatedCriteria(IMemberInfo memberInfo, string associationMemberCriteria) {
            if (!string.IsNullOrEmpty(associationMemberCriteria) && associationMemberCriteria != defaultCriteria && memberInfo.IsAssociation && memberInfo.AssociatedMemberInfo != null && memberInfo.AssociatedMemberInfo.IsAggregated) {
                associationMemberCriteria = Or(CriteriaHelper.IsNull(memberInfo.Name), associationMemberCriteria);
            }
            return associationMemberCriteria;
        }
        /// <summary>
        /// Logging wrapper around the four-argument overload. If the type or member is not found,
        /// it returns null before writing the member attributes or closing the node.
        /// </summary>
        public virtual string GetMemberCriteria(Type type, Type associatedType, string operation, string memberName, IEnumerable<IOperationPermission> permissions, ISecurityLogger logger) {
            this.logger = logger;
            Logger.AddNode("ResultMemberCriteria");
            string result = GetMemberCriteria(type, associatedType, operation, memberName, permissions);
            ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(type);
            IMemberInfo memberInfo = typeInfo?.FindMember(memberName);
            if (memberInfo == null) {
                return null;
            }

            Logger.AddAttribute("IsAggregated", memberInfo.IsAggregated.ToString());
            Logger.AddAttribute("IsAssociation", memberInfo.IsAssociation.ToString());
            Logger.AddAttribute("IsDefaultMember", PersistentMembersHelper.IsDefaultMember(typeInfo, memberInfo).ToString());
            Logger.AddAttribute("MemberName", memberName);
            Logger.AddAttribute("Criteria", SecurityLogExtension.UpdateTrueOrFalseCriteria(result));
            Logger.ToParentLevel();
            Logger = null;
            return result;
        }
        public virtual string GetMemberCriteria(Type type, Type associatedType, string operation, string memberName, IEnumerable<IOperationPermission> permissions) {
            MemberPermissionsContainer permissionsContainer = new MemberPermissionsContainer(type, associatedType, operation, memberName, permissions);
            return GetMemberCriteria(permissionsContainer);
        }
        /// <summary>
        /// A default core result is replaced by the policy outcome: "1 = 0" when the policy denies
        /// and null when it grants.
        /// </summary>
        public virtual string GetMemberCriteria(MemberPermissionsContainer permissionsContainer) {
            Guard.ArgumentNotNull(permissionsContainer, "permissionContainer");
            string result = GetMemberCriteriaCore(permissionsContainer);
            if (IsDefaultCriteria(result)) {
                result = GetCriteriaFromBool(permissionsContainer.IsTypeGrantedByPolicy);
            }
            return result;
        }
        /// <summary>
        /// Returns null when the target type or member cannot be found. GetMemberCriteria treats
        /// that null according to IsDefaultCriteria.
        /// </summary>
        protected virtual string GetMemberCriteriaCore(MemberPermissionsContainer permissionsContainer) {
            ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(permissionsContainer.TargetType);
            IMemberInfo memberInfo = typeInfo?.FindMember(permissionsContainer.MemberName);
            if (memberInfo == null) {
                return null;
            }
            return GetMemberCriteriaCore(permissionsContainer, memberInfo);
        }
        /// <summary>
        /// Association members go through the association rules. Any other member gets its criteria
        /// from the granted kind. When that is a real restriction or the policy grants the type,
        /// the criteria of the referenced object's type are ANDed on.
        /// </summary>
        protected string GetMemberCriteriaCore(MemberPermissionsContainer permissionsContainer, IMemberInfo memberInfo) {
            Guard.ArgumentNotNull(memberInfo, "memberInfo");
            string result = defaultCriteria;
            if (memberInfo.IsAssociation) {
                result = GetAssociationMemberCriteria(permissionsContainer, memberInfo);
            }
            else {
                TypeOfMemberGranted typeOfMemberGranted = GetTypeOfMemberGranted(permissionsContainer);
                result = GetMemberCriteriaByTypeOfMemberGranted(permissionsContainer, typeOfMemberGranted);
                SecurityLogExtension.WriteMemberCriteriaWithObjectAndTypePermissions(Logger, permissionsContainer, result);
                if (!IsDefaultCriteria(result) || permissionsContainer.IsTypeGrantedByPolicy) {
                    string referenceCriteria = GetReferenceCriteria(permissionsContainer, memberInfo);
                    result = And(result, referenceCriteria);
                }
            }
            return result;
        }

        /// <summary>
        /// Only applies to Read on a secured reference type. It computes that type's object
        /// criteria with the same rules in a nested log node. A real filter is ORed with "[This] is
        /// NULL" so empty references stay readable, then rewritten for this member. A "1 = 0"
        /// result is left unchanged and so hides the member entirely.
        /// </summary>
        private string GetReferenceCriteria(MemberPermissionsContainer permissionsContainer, IMemberInfo memberInfo) {
            string result = defaultCriteria;
            if (SecurityStrategy.IsSecuredType(memberInfo.MemberType) && permissionsContainer.Operation == "Read") {
                Logger.AddNode("ReferenceObject");
                string referenceCriteria = GetObjectCriteria(memberInfo.MemberType, permissionsContainer.TargetType, permissionsContainer.Operation, permissionsContainer.Permissions);
                if (referenceCriteria != falseCriteria && referenceCriteria != "" && referenceCriteria != defaultCriteria) {
                    referenceCriteria = CriteriaHelper.Or("[This] is NULL", referenceCriteria);
                }
                result = UpdateAssociationCriteria(memberInfo, referenceCriteria);
                Logger.AddAttribute("PropertyType", memberInfo.MemberType.ToString());
                Logger.AddAttribute("Criteria", result);
                Logger.ToParentLevel();
            }
            return result;
        }
    }
}

/*
 * Decides, for one target type and one operation, whether a flat list of security permissions
 * allows that operation for the type, its objects and its members, and builds criteria strings
 * from the allow and deny rules. ObjectPermissionsContainer derives each answer lazily on first
 * property access and caches it. Type, object and member lookups walk from the target type up
 * through secured base classes or inherited interfaces. For type and member grants, a deny wins
 * over an allow in the same set; with no explicit rule, the answer falls back to the permission
 * policy. MemberPermissionsContainer narrows this to a single member, maps Create and Delete to
 * Write, and can seed its caches from a type-level container that already ran the same operation.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Xpo;
using DevExpress.Data.Filtering;
using DevExpress.Persistent.Base;
using DevExpress.Persistent.Validation;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.Model;
namespace DevExpress.ExpressApp.Security {
    /// <summary>
    /// Holds one operation's view of the permission list for one type. Every derived value is
    /// computed at most once, on first read, and then reused.
    /// </summary>
    public class ObjectPermissionsContainer {
        public readonly Type TargetType;
        public readonly Type AssociatedType;
        public readonly string Operation;
        public readonly IEnumerable<IOperationPermission> Permissions;
        /// <summary>
        /// The public ...Initialized flags record which lazy values have been computed. The
        /// member-level constructor reads them to decide what it may copy instead of recomputing.
        /// </summary>
        public bool IsTypeGrantedByPolicyInitialized;
        /// <summary>
        /// Null means the policy has not been evaluated yet. The flag above mirrors it for outside
        /// readers.
        /// </summary>
        protected bool? isTypeGrantedByPolicy;
        public bool IsTypePermissionInitialized;
        protected TypeOperationStatePermission typePermission;
        public bool ObjectPermissionsInitialized;
        protected IEnumerable<ObjectOperationStatePermission> objectPermissions;
        public bool MemberPermissionsInitialized;
        protected IEnumerable<MemberOperationStatePermission> memberPermissions;
        public bool MemberCriteriaPermissionsInitialized;
        protected IEnumerable<MemberCriteriaOperationStatePermission> memberCriteriaPermissions;
        public bool AllowObjectCriteriaInitialized;
        protected string allowObjectCriteria;
        public bool DenyObjectCriteriaInitialized;
        protected string denyObjectCriteria;
        public bool IsTypeGrantedByPolicy {
            get {
                if(!isTypeGrantedByPolicy.HasValue) {
                    // Only the first PermissionPolicy in the list counts. With none present,
                    // IsOperationAllowByPolicy returns false.
                    isTypeGrantedByPolicy = IsOperationAllowByPolicy(Permissions.OfType<PermissionPolicy>().FirstOrDefault(), Operation);
                    IsTypeGrantedByPolicyInitialized = true;
                }
                return isTypeGrantedByPolicy.Value;
            }
        }
        /// <summary>
        /// Resolution order: an explicit merged type permission decides first, and the policy is
        /// used only when no type permission exists.
        /// </summary>
        public bool IsTypeGranted {
            get { return GetIsTypeGranted(); }
        }
        /// <summary>
        /// Tri-state form of the type grant. NotContainPermissions means no type permission matched
        /// this type or any secured ancestor.
        /// </summary>
        public SecurityPermissionStateResult IsTypeGrantedResult {
            get { return GetIsTypeGrantedResult(); }
        }
        public TypeOperationStatePermission TypePermission {
            get {
                // A flag is used instead of a null check because the merged permission can
                // legitimately be null. Without the flag, an empty result would be searched again
                // on every read.
                if(!IsTypePermissionInitialized) {
                    typePermission = GetMergedTypePermissions(TargetType);
                    IsTypePermissionInitialized = true;
                }
                return typePermission;
            }
        }
        public IEnumerable<ObjectOperationStatePermission> ObjectPermissions {
            get {
                // Here null works as the marker, because GetMergedObjectPermissions always returns
                // a list, which may be empty.
                if(objectPermissions == null) {
                    objectPermissions = GetMergedObjectPermissions(TargetType);
                    ObjectPermissionsInitialized = true;
                }
                return objectPermissions;
            }
        }
        /// <summary>
        /// Yields at most one merged permission per member name, taken from the nearest type in the
        /// hierarchy that mentions that member.
        /// </summary>
        public IEnumerable<MemberOperationStatePermission> MemberPermissions {
            get {
                if(memberPermissions == null) {
                    memberPermissions = GetMemberPermissions();
                    MemberPermissionsInitialized = true;
                }
                return memberPermissions;
            }
        }
        /// <summary>
        /// Unlike MemberPermissions, this keeps rules from every level of the hierarchy. Each level
        /// adds up to one allow and one deny entry per member.
        /// </summary>
        public IEnumerable<MemberCriteriaOperationStatePermission> MemberCriteriaPermissions {
            get {
                if(memberCriteriaPermissions == null) {
                    memberCriteriaPermissions = GetMemberCriteriaPermissions();
                    MemberCriteriaPermissionsInitialized = true;
                }
                return memberCriteriaPermissions;
            }
        }
        /// <summary>
        /// OR-combines the distinct criteria of every granted object permission. It stays as the
        /// literal seed "default" when no granted object permission exists.
        /// </summary>
        public string AllowObjectCriteria {
            get {
                if(allowObjectCriteria == null) {
                    allowObjectCriteria = GetAllowCriteria<ObjectOperationStatePermission>(ObjectPermissions);
                    AllowObjectCriteriaInitialized = true;
                }
                return allowObjectCriteria;
            }
        }
        /// <summary>
        /// AND-combines the negation of each distinct denied object criterion. It stays "default"
        /// when nothing is denied.
        /// </summary>
        public string DenyObjectCriteria {
            get {
                if(denyObjectCriteria == null) {
                    denyObjectCriteria = GetDenyCriteria<ObjectOperationStatePermission>(ObjectPermissions);
                    DenyObjectCriteriaInitialized = true;
                }
                return denyObjectCriteria;
            }
        }
        /// <summary>
        /// AssociatedType may be null; the other three arguments are required. No work happens
        /// here, because every result is computed on first access.
        /// </summary>
        public ObjectPermissionsContainer(Type targetType, Type associatedType, string operation, IEnumerable<IOperationPermission> permissions) {
            Guard.ArgumentNotNull(targetType, "targetType");
            Guard.ArgumentNotNull(operation, "operation");
            Guard.ArgumentNotNull(permissions, "permissions");
            TargetType = targetType;
            AssociatedType = associatedType;
            Operation = operation;
            Permissions = permissions;
        }
        /// <summary>
        /// Maps a known grant to the two-state result. The third state, NotContainPermissions, is
        /// produced elsewhere, only when no permission was found.
        /// </summary>
        public static SecurityPermissionStateResult ConvertBoolToPermissionStateResult(bool isGranted) {
            return isGranted ? SecurityPermissionStateResult.Allow : SecurityPermissionStateResult.Deny;
        }
        /// <summary>
        /// Turns the policy setting into a boolean for the operation. A missing policy, or a
        /// setting not listed in the switch, yields false.
        /// </summary>
        private bool IsOperationAllowByPolicy(PermissionPolicy permissionPolicy, string operation) {
            bool result = false;
            if(permissionPolicy != null) {
                switch(permissionPolicy.SecurityPermissionPolicy) {
                    case SecurityPermissionPolicy.DenyAllByDefault:
                        result = false;
                        break;
                    case SecurityPermissionPolicy.ReadOnlyAllByDefault:
                        // Read-only policy grants exactly the operations "Read" and "Navigate".
                        // Because a member container maps Create and Delete to "Write", those get
                        // false here.
                        result = operation == "Read" || operation == "Navigate";
                        break;
                    case SecurityPermissionPolicy.AllowAllByDefault:
                        result = true;
                        break;
                }
            }
            return result;
        }
        private bool GetIsTypeGranted() {
            switch(IsTypeGrantedResult) {
                case SecurityPermissionStateResult.Allow:
                    return true;
                case SecurityPermissionStateResult.Deny:
                    return false;
                // NotContainPermissions falls through to the policy, so a type with no explicit
                // rule follows the policy default.
                default:
                    return IsTypeGrantedByPolicy;
            }
        }
        private SecurityPermissionStateResult GetIsTypeGrantedResult() {
            TypeOperationStatePermission permission = TypePermission;
            if (permission != null) {
                return ConvertBoolToPermissionStateResult(permission.IsGranted);
            }
            // Reached when TypePermission is null, which happens when neither the type nor any
            // secured ancestor has a matching type permission.
            return SecurityPermissionStateResult.NotContainPermissions;
        }
        /// <summary>
        /// Merges rules that apply to the same target into one: the first rule when all agree,
        /// otherwise the first denying rule. An empty input gives default(T), null for class types.
        /// Example: [allow, deny, allow] gives the deny; [allow, allow] gives the first allow.
        /// </summary>
        private T MergePermissionsInSameRole<T>(IEnumerable<T> permissions) where T : IStatePermission {
            T result = permissions.FirstOrDefault();
            if(permissions.Count() > 1) {
                // Disagreement with the first element is enough to prove that at least one deny
                // exists, so the First call below cannot fail.
                if(permissions.Any(p => p.IsGranted != result.IsGranted)) {
                    result = permissions.First(p => !p.IsGranted);
                }
            }
            return result;
        }
        /// <summary>
        /// Collapses one member's criteria rules into at most two entries: one allow and one deny.
        /// Each carries the combined criteria of its side and the type, member, operation and role
        /// of the first rule on that side.
        /// </summary>
        private IEnumerable<MemberCriteriaOperationStatePermission> MergePermissionsWithCriteriaInSameRole(IEnumerable<MemberCriteriaOperationStatePermission> permissions) {
            List<MemberCriteriaOperationStatePermission> result = new List<MemberCriteriaOperationStatePermission>();
            // The first granted rule supplies the identity fields of the combined allow entry. Its
            // own criteria string is replaced by the combined one.
            MemberCriteriaOperationStatePermission allowPermission = permissions.FirstOrDefault(p => p.IsGranted);
            if(allowPermission != null) {
                string targetCriteria = GetTargetCriteria(permissions, true);
                MemberCriteriaOperationStatePermission currentAllowPermission = new MemberCriteriaOperationStatePermission(allowPermission.ObjectType, allowPermission.MemberName,  targetCriteria, allowPermission.Operation, allowPermission.RoleName, true);
                result.Add(currentAllowPermission);
            }
            // The deny entry is built the same way. Denied criteria are AND-combined here as they
            // stand, without negation.
            MemberCriteriaOperationStatePermission denyPermission = permissions.FirstOrDefault(p => !p.IsGranted);
            if(denyPermission != null) {
                string targetCriteria = GetTargetCriteria(permissions, false);
                MemberCriteriaOperationStatePermission currentDenyPermission = new MemberCriteriaOperationStatePermission(denyPermission.ObjectType, denyPermission.MemberName, targetCriteria, denyPermission.Operation, denyPermission.RoleName, false);
                result.Add(currentDenyPermission);
            }
            return result;
        }
        /// <summary>
        /// Folds the distinct criteria of one side into a single string, starting from "default".
        /// Example for allow with A, A, B: Or("default", A), the second A is skipped, then Or(that,
        /// B). The deny side uses And instead.
        /// </summary>
        private string GetTargetCriteria(IEnumerable<MemberCriteriaOperationStatePermission> permissions, bool allowCriteria) {
            string result = "default";
            List<string> unprocessedCriteria = new List<string>();
            foreach (string currentCrtieria in permissions.Where(p => p.IsGranted == allowCriteria).Select(p => p.Criteria)) {
                // The seen-list keeps a repeated criterion from being combined twice.
                if (!unprocessedCriteria.Contains(currentCrtieria)) {
                    // A criterion equal to the running result is recorded as seen but adds
                    // nothing.
                    if (result != currentCrtieria) {
                        if (allowCriteria) {
                            result = CriteriaHelper.Or(result, currentCrtieria);
                        }
                        else {
                            result = CriteriaHelper.And(result, currentCrtieria);
                        }
                    }
                    unprocessedCriteria.Add(currentCrtieria);
                }
            }
            return result;
        }
        /// <summary>
        /// Same folding as GetTargetCriteria, limited to granted permissions and always
        /// OR-combined. Any permission type with a state and a criteria string can be passed.
        /// </summary>
        protected string GetAllowCriteria<T>(IEnumerable<T> permissions) where T : IStatePermission, ICriteriaContainer {
            string result = "default";
            List<string> unprocessedCriteria = new List<string>();
            string currentCrtieria;
            foreach (T currentPermission in permissions.Where(p => p.IsGranted)) {
                currentCrtieria = currentPermission.Criteria;
                if (!unprocessedCriteria.Contains(currentCrtieria)) {
                    if (result != currentPermission.Criteria) {
                        result = CriteriaHelper.Or(result, currentCrtieria);
                    }
                    unprocessedCriteria.Add(currentCrtieria);
                }
            }
            return result;
        }
        /// <summary>
        /// For denied permissions each criterion is negated first, and the negated forms are
        /// AND-combined. Example: denials C and D give And(And("default", Not(C)), Not(D)).
        /// </summary>
        protected string GetDenyCriteria<T>(IEnumerable<T> permissions) where T : IStatePermission, ICriteriaContainer {
            string result = "default";
            List<string> unprocessedCriteria = new List<string>();
            string currentCrtieria;
            foreach (T currentPermission in permissions.Where(p => !p.IsGranted)) {
                // Duplicates are detected on the negated string, so two identical denied criteria
                // produce one term.
                currentCrtieria = CriteriaHelper.Not(currentPermission.Criteria);
                if (!unprocessedCriteria.Contains(currentCrtieria)) {
                    if (result != currentCrtieria) {
                        result = CriteriaHelper.And(result, currentCrtieria);
                    }
                    unprocessedCriteria.Add(currentCrtieria);
                }
            }
            return result;
        }
        /// <summary>
        /// Groups member permissions by single member name and merges each group with deny-wins. A
        /// null input gives an empty list. Unlike GetMergedMemberPermissions, this does not
        /// consider type hierarchy.
        /// </summary>
        protected IEnumerable<MemberOperationStatePermission> MergeMemberPermissions(IEnumerable<MemberOperationStatePermission> memberPermissions) {
            List<MemberOperationStatePermission> result = new List<MemberOperationStatePermission>();
            if (memberPermissions != null) {
                Dictionary<string, List<MemberOperationStatePermission>> unprocessedDictionary = new Dictionary<string, List<MemberOperationStatePermission>>();
                List<MemberOperationStatePermission> currentList;
                foreach (MemberOperationStatePermission memberPermission in memberPermissions) {
                    // One permission can name several members separated by ';'. Each trimmed name
                    // gets its own copy, so "Name; Age" counts for both Name and Age.
                    string[] memberNames = memberPermission.MemberName.Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries);
                    foreach (string memberName in memberNames.Select(p => p.Trim())) {
                        if (!unprocessedDictionary.TryGetValue(memberName, out currentList)) {
                            currentList = new List<MemberOperationStatePermission>();
                            unprocessedDictionary.Add(memberName, currentList);
                        }
                        // Copies get an empty role name and carry only the single member name, so
                        // merged results no longer point back to the source rule.
                        currentList.Add(new MemberOperationStatePermission(memberPermission.ObjectType, memberName, memberPermission.Operation, "", memberPermission.IsGranted));
                    }
                }
                // Each dictionary entry becomes exactly one merged permission, whose IsGranted
                // follows the deny-wins rule.
                foreach (KeyValuePair<string, List<MemberOperationStatePermission>> pair in unprocessedDictionary) {
                    result.Add(MergePermissionsInSameRole<MemberOperationStatePermission>(pair.Value));
                }
            }
            return result;
        }
        /// <summary>
        /// Like MergeMemberPermissions, but each member's group is reduced to up to one allow and
        /// one deny entry with combined criteria, not to a single grant.
        /// </summary>
        protected IEnumerable<MemberCriteriaOperationStatePermission> MergeMemberCriteriaPermissions(IEnumerable<MemberCriteriaOperationStatePermission> memberCriteriaPermissions) {
            List<MemberCriteriaOperationStatePermission> result = new List<MemberCriteriaOperationStatePermission>();
            if (memberCriteriaPermissions != null) {
                Dictionary<string, List<MemberCriteriaOperationStatePermission>> unprocessedDictionary = new Dictionary<string, List<MemberCriteriaOperationStatePermission>>();
                List<MemberCriteriaOperationStatePermission> currentList;
                foreach (MemberCriteriaOperationStatePermission memberCriteriaPermission in memberCriteriaPermissions) {
                    string[] memberNames = memberCriteriaPermission.MemberName.Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries);
                    foreach (string memberName in memberNames.Select(p => p.Trim())) {
                        if (!unprocessedDictionary.TryGetValue(memberName, out currentList)) {
                            currentList = new List<MemberCriteriaOperationStatePermission>();
                            unprocessedDictionary.Add(memberName, currentList);
                        }
                        currentList.Add(new MemberCriteriaOperationStatePermission(memberCriteriaPermission.ObjectType, memberName, memberCriteriaPermission.Criteria, memberCriteriaPermission.Operation, "", memberCriteriaPermission.IsGranted));
                    }
                }
                // For a member with only allow rules, this adds one entry; with both kinds, it
                // adds two.
                foreach (List<MemberCriteriaOperationStatePermission> pair in unprocessedDictionary.Values) {
                    result.AddRange(MergePermissionsWithCriteriaInSameRole(pair));
                }
            }
            return result;
        }
        /// <summary>
        /// When the types info registry knows the type and marks it as an interface, the registry's
        /// Type is used in place of the argument. Otherwise the argument is returned as given.
        /// </summary>
        private static Type GetTypeToProcess(Type targetType) {
            Type result = targetType;
            ITypeInfo info = XafTypesInfo.Instance.FindTypeInfo(targetType);
            if (info != null && info.IsInterface) {
                result = info.Type;
            }
            return result;
        }
        /// <summary>
        /// Gives the next hierarchy level to search. For an interface, that is every inherited
        /// interface that is secured. For a class, it is the direct base class if secured, else
        /// nothing.
        /// </summary>
        private IEnumerable<Type> GetProcessTypes(Type typeToProcess) {
            List<Type> result = new List<Type>();
            // GetInterfaces returns all interfaces the interface inherits, including indirect
            // ones, and each secured one becomes a branch of the walk.
            if (typeToProcess.IsInterface) {
                foreach (Type currentInterface in typeToProcess.GetInterfaces()) {
                    if (SecurityStrategy.IsSecuredType(currentInterface)) {
                        result.Add(currentInterface);
                    }
                }
            }
            else if(typeToProcess.BaseType != null && SecurityStrategy.IsSecuredType(typeToProcess.BaseType)) {
                result.Add(typeToProcess.BaseType);
            }
            return result;
        }
        /// <summary>
        /// Merges with deny-wins whatever GetTypePermissions found. A null result means nothing
        /// matched anywhere up the hierarchy.
        /// </summary>
        private TypeOperationStatePermission GetMergedTypePermissions(Type targetType) {
            List<TypeOperationStatePermission> permissions = GetTypePermissions(targetType);
            return MergePermissionsInSameRole(permissions);
        }
        /// <summary>
        /// Looks for type permissions on the exact type and operation first. Ancestors are
        /// consulted only when nothing matches there, so a rule on a derived type fully overrides
        /// its base types.
        /// </summary>
        private List<TypeOperationStatePermission> GetTypePermissions(Type targetType) {
            Guard.ArgumentNotNull(targetType, "targetType");
            Type typeToProcess = GetTypeToProcess(targetType);
            List<TypeOperationStatePermission> result = new List<TypeOperationStatePermission>();
            result.AddRange(Permissions.OfType<TypeOperationStatePermission>().Where(p => p.Operation == Operation && p.ObjectType == typeToProcess));
            // When the fallback runs, each ancestor contributes its own merged result. A deny from
            // any branch then wins in the final merge.
            if (result.Count() == 0) {
                IEnumerable<Type> baseTypes = GetProcessTypes(typeToProcess);
                TypeOperationStatePermission currentPermission;
                foreach (Type currentType in baseTypes) {
                    currentPermission = GetMergedTypePermissions(currentType);
                    if (currentPermission != null) {
                        result.Add(currentPermission);
                    }
                }
            }
            return result;
        }
        /// <summary>
        /// Unlike type permissions, object permissions accumulate. The result holds the matching
        /// rules of the type itself plus those of every secured ancestor, found recursively.
        /// </summary>
        private IEnumerable<ObjectOperationStatePermission> GetMergedObjectPermissions(Type targetType) {
            Guard.ArgumentNotNull(targetType, "targetType");
            Type typeToProcess = GetTypeToProcess(targetType);
            List<ObjectOperationStatePermission> result = new List<ObjectOperationStatePermission>();
            result.AddRange(Permissions.OfType<ObjectOperationStatePermission>().Where(p => p.Operation == Operation && p.ObjectType == typeToProcess));
            // The walk stops when GetProcessTypes returns nothing, which happens once a class's
            // base type is not secured.
            IEnumerable<Type> baseTypes = GetProcessTypes(typeToProcess);
            foreach (Type currentType in baseTypes) {
                result.AddRange(GetMergedObjectPermissions(currentType));
            }
            return result;
        }
        /// <summary>
        /// Walks from the target type upward, filling existingMemberDictionary with one merged
        /// permission per member name. The caller's dictionary is mutated and shared across the
        /// recursion, and its Values are returned.
        /// </summary>
        private IEnumerable<MemberOperationStatePermission> GetMergedMemberPermissions(Type targetType, Dictionary<string, MemberOperationStatePermission> existingMemberDictionary) {
            Guard.ArgumentNotNull(targetType, "targetType");
            Guard.ArgumentNotNull(Permissions, "Permissions");
            Guard.ArgumentNotNull(existingMemberDictionary, "existingMemberDictionary");
            Type typeToProcess = GetTypeToProcess(targetType);
            IEnumerable<MemberOperationStatePermission> memberPermissions = Permissions.OfType<MemberOperationStatePermission>().Where(p => p.Operation == Operation && p.ObjectType == typeToProcess);
            if (memberPermissions.Count() > 0) {
                Dictionary<string, List<MemberOperationStatePermission>> unprocessedDictionary = new Dictionary<string, List<MemberOperationStatePermission>>();
                List<MemberOperationStatePermission> currentList;
                foreach (MemberOperationStatePermission currentPermission in memberPermissions) {
                    string[] memberNames = currentPermission.MemberName.Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries);
                    foreach (string memberName in memberNames.Select(p => p.Trim())) {
                        // A member already settled at a more derived level is skipped. The nearest
                        // type that names a member decides it, and base-type rules for that member
                        // are ignored.
                        if (!existingMemberDictionary.Keys.Contains(memberName)) {
                            if (!unprocessedDictionary.TryGetValue(memberName, out currentList)) {
                                currentList = new List<MemberOperationStatePermission>();
                                unprocessedDictionary.Add(memberName, currentList);
                            }
                            currentList.Add(new MemberOperationStatePermission(currentPermission.ObjectType, memberName, currentPermission.Operation, "", currentPermission.IsGranted));
                        }
                    }
                }
                foreach (KeyValuePair<string, List<MemberOperationStatePermission>> pair in unprocessedDictionary) {
                    // Adding after the loop is needed because the skip check above reads the same
                    // dictionary. Only names new at this level get added, so Add cannot meet a
                    // duplicate key here.
                    existingMemberDictionary.Add(pair.Key, MergePermissionsInSameRole(pair.Value));
                }
            }
            // Recursion continues even when this level had no matching rules, so members defined
            // only on a base type are still found.
            IEnumerable<Type> baseTypes = GetProcessTypes(typeToProcess);
            foreach (Type currentType in baseTypes) {
                GetMergedMemberPermissions(currentType, existingMemberDictionary);
            }
            // The order of the returned values follows dictionary insertion and is not a hierarchy
            // guarantee.
            return existingMemberDictionary.Values;
        }
        /// <summary>
        /// Collects per-member allow and deny criteria entries for the target type and appends
        /// those of every secured ancestor. Entries for the same member from different levels stay
        /// separate and are not merged.
        /// </summary>
        private IEnumerable<MemberCriteriaOperationStatePermission> GetMergedMemberCriteriaPermissions(Type targetType) {
            Guard.ArgumentNotNull(targetType, "targetType");
            Guard.ArgumentNotNull(Permissions, "Permissions");
            Type typeToProcess = GetTypeToProcess(targetType);
            IEnumerable<MemberCriteriaOperationStatePermission> memberCriteriaPermission = Permissions.OfType<MemberCriteriaOperationStatePermission>().Where(p => p.Operation == Operation && p.ObjectType == typeToProcess);
            List<MemberCriteriaOperationStatePermission> result = new List<MemberCriteriaOperationStatePermission>();
            if (memberCriteriaPermission.Count() > 0) {
                Dictionary<string, List<MemberCriteriaOperationStatePermission>> unprocessedDictionary = new Dictionary<string, List<MemberCriteriaOperationStatePermission>>();
                List<MemberCriteriaOperationStatePermission> currentList;
                foreach (MemberCriteriaOperationStatePermission currentPermission in memberCriteriaPermission) {
                    string[] memberNames = currentPermission.MemberName.Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries);
                    foreach (string memberName in memberNames.Select(p => p.Trim())) {
                        if (!unprocessedDictionary.TryGetValue(memberName, out currentList)) {
                            currentList = new List<MemberCriteriaOperationStatePermission>();
                            unprocessedDictionary.Add(memberName, currentList);
                        }
                        currentList.Add(new MemberCriteriaOperationStatePermission(currentPermission.ObjectType, memberName, currentPermission.Criteria, currentPermission.Operation, "", currentPermission.IsGranted));
                    }
                }
                foreach (KeyValuePair<string, List<MemberCriteriaOperationStatePermission>> pair in unprocessedDictionary) {
                    result.AddRange(MergePermissionsWithCriteriaInSameRole(pair.Value));
                }
            }
            // No nearest-level override here: base-type criteria rules are always added, unlike
            // GetMergedMemberPermissions.
            IEnumerable<Type> baseTypes = GetProcessTypes(typeToProcess);
            foreach (Type currentType in baseTypes) {
                result.AddRange(GetMergedMemberCriteriaPermissions(currentType));
            }
            return result;
        }
        /// <summary>
        /// Each call starts with a fresh dictionary, so nothing carries over between containers.
        /// Overridden in the member container to filter by member.
        /// </summary>
        protected virtual IEnumerable<MemberOperationStatePermission> GetMemberPermissions() {
            return GetMergedMemberPermissions(TargetType, new Dictionary<string, MemberOperationStatePermission>());
        }
        /// <summary>
        /// Overridable hook, so a subclass can narrow the hierarchy-wide list without copying the
        /// walk.
        /// </summary>
        protected virtual IEnumerable<MemberCriteriaOperationStatePermission> GetMemberCriteriaPermissions() {
            return GetMergedMemberCriteriaPermissions(TargetType);
        }
    }
    /// <summary>
    /// Member-level variant whose Operation is already mapped by GetMemberOperation. Type and
    /// object results computed through the base class therefore use the mapped operation as well.
    /// </summary>
    public class MemberPermissionsContainer : ObjectPermissionsContainer {
        /// <summary>
        /// Member-specific caches use nullable or null markers only and expose no Initialized
        /// flags.
        /// </summary>
        private bool? isMemberGranted;
        private SecurityPermissionStateResult? isMemberGrantedResult;
        private string allowMemberCriteria;
        private string denyMemberCriteria;
        public string MemberName { get; private set; }
        public bool IsMemberGranted {
            get {
                if(!isMemberGranted.HasValue) {
                    isMemberGranted = GetIsMemberGranted();
                }
                return isMemberGranted.Value;
            }
        }
        public SecurityPermissionStateResult IsMemberGrantedResult {
            get {
                if(!isMemberGrantedResult.HasValue) {
                    // MemberPermissions is already narrowed to this member and holds at most one
                    // merged entry per name, so the first element is the decision. An empty list
                    // gives NotContainPermissions.
                    isMemberGrantedResult = IsGrantedResultByMemberPermissions(MemberPermissions.FirstOrDefault());
                }
                return isMemberGrantedResult.Value;
            }
        }
        /// <summary>
        /// OR-combines the distinct granted criteria of this member across all hierarchy levels,
        /// seeded with "default".
        /// </summary>
        public string AllowMemberCriteria {
            get {
                if(allowMemberCriteria == null) {
                    allowMemberCriteria = GetAllowCriteria<MemberCriteriaOperationStatePermission>(MemberCriteriaPermissions);
                }
                return allowMemberCriteria;
            }
        }
        /// <summary>
        /// AND-combines the negated denied criteria of this member, seeded with "default".
        /// </summary>
        public string DenyMemberCriteria {
            get {
                if(denyMemberCriteria == null) {
                    denyMemberCriteria = GetDenyCriteria<MemberCriteriaOperationStatePermission>(MemberCriteriaPermissions);
                }
                return denyMemberCriteria;
            }
        }
        /// <summary>
        /// The operation is mapped before it reaches the base class. Example: "Delete" is stored as
        /// "Write", so every lazy lookup filters permissions by "Write".
        /// </summary>
        public MemberPermissionsContainer(Type targetType, Type associatedType, string operation, string memberName, IEnumerable<IOperationPermission> permissions)
            : base(targetType, associatedType, GetMemberOperation(operation), permissions) {
            MemberName = memberName;
        }
        /// <summary>
        /// Reuses whatever the type-level container already computed for the same operation, so the
        /// rules are not merged again for every member. Member lists are narrowed to this member.
        /// Results not yet computed there, or computed for Create or Delete, are computed lazily here.
        /// </summary>
        public MemberPermissionsContainer(ObjectPermissionsContainer permissionsContainer, string memberName)
            : this(permissionsContainer.TargetType, permissionsContainer.AssociatedType, permissionsContainer.Operation, memberName, permissionsContainer.Permissions) {
            // The policy result is copied whenever the source has it, without the operation
            // comparison used below.
            if(permissionsContainer.IsTypeGrantedByPolicyInitialized) {
                isTypeGrantedByPolicy = permissionsContainer.IsTypeGrantedByPolicy;
            }
            // Comparing against this container's mapped Operation means a Create or Delete source
            // is never reused, since its operation differs from "Write".
            if(permissionsContainer.IsTypePermissionInitialized && permissionsContainer.Operation == Operation) {
                typePermission = permissionsContainer.TypePermission;
                IsTypePermissionInitialized = true;
            }
            if(permissionsContainer.ObjectPermissionsInitialized && permissionsContainer.Operation == Operation) {
                objectPermissions = permissionsContainer.ObjectPermissions;
            }
            if(permissionsContainer.MemberPermissionsInitialized && permissionsContainer.Operation == Operation) {
                // The source list covers all members and is filtered to this member without
                // re-merging, because each source entry already names exactly one member.
                memberPermissions = permissionsContainer.MemberPermissions.Where(p => p.MemberName == MemberName);
            }
            if(permissionsContainer.MemberCriteriaPermissionsInitialized && permissionsContainer.Operation == Operation) {
                memberCriteriaPermissions = permissionsContainer.MemberCriteriaPermissions.Where(p => p.MemberName == MemberName);
            }
            if(permissionsContainer.AllowObjectCriteriaInitialized && permissionsContainer.Operation == Operation) {
                allowObjectCriteria = permissionsContainer.AllowObjectCriteria;
            }
            if(permissionsContainer.DenyObjectCriteriaInitialized && permissionsContainer.Operation == Operation) {
                denyObjectCriteria = permissionsContainer.DenyObjectCriteria;
            }
        }
        /// <summary>
        /// Create and Delete become "Write" for member checks; every other operation passes through
        /// unchanged.
        /// </summary>
        private static string GetMemberOperation(string operation) {
            string result = operation;
            if(operation == "Create" || operation == "Delete") {
                result = "Write";
            }
            return result;
        }
        /// <summary>
        /// Resolution chain: an explicit member rule first, then the type permission, then the
        /// policy. Example: no member rule and no type rule under AllowAllByDefault gives true.
        /// </summary>
        private bool GetIsMemberGranted() {
            switch(IsMemberGrantedResult) {
                case SecurityPermissionStateResult.Allow:
                    return true;
                case SecurityPermissionStateResult.Deny:
                    return false;
                // NotContainPermissions defers to IsTypeGranted, which applies the mapped
                // operation and may fall back further to the policy.
                default:
                    return IsTypeGranted;
            }
        }
        /// <summary>
        /// A null argument means no merged rule exists for the member, which is reported as
        /// NotContainPermissions rather than as a deny.
        /// </summary>
        private SecurityPermissionStateResult IsGrantedResultByMemberPermissions(MemberOperationStatePermission memberPermission) {
            if(memberPermission != null) {
                return ConvertBoolToPermissionStateResult(memberPermission.IsGranted);
            }
            return SecurityPermissionStateResult.NotContainPermissions;
        }
        /// <summary>
        /// Runs the base hierarchy walk over all members and keeps only entries whose single member
        /// name matches exactly, so comparison is case-sensitive.
        /// </summary>
        protected override IEnumerable<MemberOperationStatePermission> GetMemberPermissions() {
            return base.GetMemberPermissions().Where(p => p.MemberName == MemberName);
        }
        protected override IEnumerable<MemberCriteriaOperationStatePermission> GetMemberCriteriaPermissions() {
            return base.GetMemberCriteriaPermissions().Where(p => p.MemberName == MemberName);
        }
    }
}

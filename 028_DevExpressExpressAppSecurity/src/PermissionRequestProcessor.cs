/*
 * Decides whether a permission request is granted, and builds Read filter criteria for types and
 * members, from permissions grouped by role. IsGranted validates the request and picks the logger
 * for the call, then hands off to IsGrantedCore. IsGrantedCore resolves the real type, lets
 * unsecured types through, and then either walks a member path or merges per-role results by the
 * roles merging mode. Each per-role decision goes through IsGrantedInSameRole. It asks the
 * SelectCriteriaProcessor for object or member criteria and, when there is an object, evaluates
 * them against it. Secured-type flags, member paths and criteria strings are cached in instance
 * dictionaries that nothing here clears. Criteria caching is bypassed while the logger is an
 * XMLSecurityLogger.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.SystemModule;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Xpo;
using DevExpress.ExpressApp.Model.Core;

namespace DevExpress.ExpressApp.Security {
    public class PermissionRequestProcessor : IPermissionRequestProcessor, ISecurityCriteriaProvider2 {
        /// <summary>
        /// Each inner sequence holds one role's permissions. IsGrantedCore overwrites this field
        /// when a request carries a permission dictionary, so every later call on this instance
        /// uses those groups too.
        /// </summary>
        private IEnumerable<IEnumerable<IOperationPermission>> permissionsGroupedByRole;
        private SelectCriteriaProcessor criteriaProcessor;
        private RolesMergingMode rolesMergingMode;
        /// <summary>
        /// The key is type, associated type, operation, member name and the role's permission
        /// sequence. Object criteria use string.Empty in the member slot. Because the sequence
        /// itself is part of the key, a lookup hits only when the tuple compares equal, which
        /// depends on that sequence's Equals.
        /// </summary>
        private Dictionary<Tuple<Type, Type, string, string, IEnumerable<IOperationPermission>>, string> criteriaCacheDictionary = new Dictionary<Tuple<Type, Type, string, string, IEnumerable<IOperationPermission>>, string>();
        /// <summary>
        /// The key comes from GetMemberPathKey. The value pairs the resolved path with whether the
        /// member was found, so failed lookups are cached as well.
        /// </summary>
        private IDictionary<string, Tuple<IList<IMemberInfo>, bool>> extractMemberPathDictionary = new Dictionary<string, Tuple<IList<IMemberInfo>, bool>>();
        private Dictionary<Type, bool> isSecuredTypeDictionary = new Dictionary<Type, bool>();
        private ISecurityLogger logger;
        /// <summary>
        /// A null backing field reads as EmptySecurityLogger.Instance, so IsGranted can reset the
        /// logger by assigning null.
        /// </summary>
        private ISecurityLogger Logger {
            get {
                if (logger == null) {
                    logger = EmptySecurityLogger.Instance;
                }
                return logger;
            }
            set {
                logger = value;
            }
        }
        /// <summary>
        /// While true, criteria are recomputed on every call through the processor overloads that
        /// take the logger, and the cache is neither read nor filled.
        /// </summary>
        private bool ForceLoadCriteria {
            get {
                return Logger is XMLSecurityLogger;
            }
        }
        public SelectCriteriaProcessor SelectCriteriaProcessor {
            get {
                return criteriaProcessor;
            }
            set {
                criteriaProcessor = value;
            }
        }
        /// <summary>
        /// Defaults to a new SelectCriteriaProcessor and RolesMergingMode.GrantedInAnyRole through
        /// the chained constructors.
        /// </summary>
        public PermissionRequestProcessor(IEnumerable<IEnumerable<IOperationPermission>> permissionsProvider) : this(permissionsProvider, new SelectCriteriaProcessor()) { }
        public PermissionRequestProcessor(IEnumerable<IEnumerable<IOperationPermission>> permissionsProvider, SelectCriteriaProcessor criteriaProcessor) : this(permissionsProvider, criteriaProcessor, RolesMergingMode.GrantedInAnyRole) { }
        public PermissionRequestProcessor(IEnumerable<IEnumerable<IOperationPermission>> permissionsProvider, SelectCriteriaProcessor criteriaProcessor,
          RolesMergingMode rolesMergingMode) {
            this.permissionsGroupedByRole = permissionsProvider;
            this.criteriaProcessor = criteriaProcessor;
            this.rolesMergingMode = rolesMergingMode;
        }
        /// <summary>
        /// Requires a non-null ObjectType and one of the five supported operations. A member name
        /// is allowed only with Read or Write, so Delete with MemberName "Name" throws
        /// NotSupportedException.
        /// </summary>
        private static void CheckRequest(ServerPermissionRequest request) {
            Guard.ArgumentNotNull(request.ObjectType, "permissionRequest.ObjectType");
            string operation = request.Operation;
            Guard.ArgumentNotNullOrEmpty(operation, "permissionRequest.Operation");
            if (operation != SecurityOperations.Read && operation != SecurityOperations.Write && operation != SecurityOperations.Create && operation != SecurityOperations.Delete && operation != SecurityOperations.Navigate) {
                throw new NotSupportedException(string.Format("The operation is not supported. Operation: {0}.{1} Supported operations: {2}, {3}, {4}, {5}, {6}.",
                    operation, Environment.NewLine, SecurityOperations.Read, SecurityOperations.Write, SecurityOperations.Create, SecurityOperations.Delete, SecurityOperations.Navigate));
            }
            if (operation != SecurityOperations.Read && operation != SecurityOperations.Write && !String.IsNullOrEmpty(request.MemberName)) {
                throw new NotSupportedException(string.Format("The '{0}' operation cannot be used with this kind of requests. If 'Member Name' parameter in the request is not equal null then you can use only {1} or {2} operation.",
                    request.Operation, SecurityOperations.Read, SecurityOperations.Write));
            }
        }
        /// <summary>
        /// With no target object, the requested type is used as is. Data-view and instant-feedback
        /// records report their own ObjectType. Any other object supplies its runtime type, which
        /// must be assignable to objectType or InvalidCastException is thrown. The result is then
        /// replaced by the Type of its registered type info, when XafTypesInfo knows it.
        /// </summary>
        public static Type GetTypeToProcess(Type objectType, object targetObject) {
            Type result = objectType;
            if (targetObject != null) {
                if (targetObject is XafDataViewRecord) {
                    result = ((XafDataViewRecord)targetObject).ObjectType;
                }
                else if (targetObject is XafInstantFeedbackRecord) {
                    result = ((XafInstantFeedbackRecord)targetObject).ObjectType;
                }
                else {
                    result = targetObject.GetType();
                    if (!objectType.IsAssignableFrom(result)) {
                        throw new InvalidCastException(ServerSecurityLogLocalizer.Active.GetLocalizedString(ServerSecurityLogMessagesId.IncompatibleTypes));
                    }
                }
            }
            if (result != null) {
                ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(result);
                if (typeInfo != null) {
                    result = typeInfo.Type;
                }
            }
            return result;
        }
        /// <summary>
        /// Memoizes SecurityStrategy.IsSecuredType per type.
        /// </summary>
        private bool IsSecuredType(Type type) {
            bool result;
            if (!isSecuredTypeDictionary.TryGetValue(type, out result)) {
                result = SecurityStrategy.IsSecuredType(type);
                isSecuredTypeDictionary.Add(type, result);
            }
            return result;
        }
        /// <summary>
        /// An empty member name succeeds with a null path, meaning the whole object. An unknown
        /// member fails with a null path, and a known member yields memberInfo.GetPath(). Any
        /// outcome is cached. The incoming memberPath value is ignored, because it is always
        /// overwritten from the cached tuple. A type missing from the types info throws.
        /// </summary>
        private bool TryExtractMemberPath(Type targetType, string memberName, ref IList<IMemberInfo> memberPath) {
            string key = GetMemberPathKey(targetType, memberName);
            Tuple<IList<IMemberInfo>, bool> valueTuple;
            if (!extractMemberPathDictionary.TryGetValue(key, out valueTuple)) {
                bool result;
                if (string.IsNullOrEmpty(memberName)) {
                    memberPath = null;
                    result = true;
                }
                else {
                    ITypeInfo typeInfo = FindTypeInfo(targetType);
                    if (typeInfo == null) {
                        throw new InvalidOperationException("typeInfo == null");
                    }
                    IMemberInfo memberInfo = typeInfo.FindMember(memberName);
                    if (memberInfo != null) {
                        memberPath = memberInfo.GetPath();
                        result = true;
                    }
                    else {
                        memberPath = null;
                        result = false;
                    }
                }
                valueTuple = new Tuple<IList<IMemberInfo>, bool>(memberPath, result);
                extractMemberPathDictionary.Add(key, valueTuple);
            }
            memberPath = valueTuple.Item1;
            return valueTuple.Item2;
        }
        /// <summary>
        /// For example, type "A.Order" with member "Customer.Name" gives the key "A.Order -
        /// Customer.Name".
        /// </summary>
        protected string GetMemberPathKey(Type targetType, string memberName) {
            return string.Format("{0} - {1}", targetType.FullName, memberName);
        }
        private ITypeInfo FindTypeInfo(Type type) {
            return XafTypesInfo.Instance.FindTypeInfo(type);
        }
        /// <summary>
        /// Returns true right away when an object is present whose runtime type is not exactly the
        /// member's owner type. Otherwise it re-runs the full IsGrantedCore check as a fresh
        /// request on the owner type for that one member.
        /// </summary>
        private bool IsGrantedCoreUpCasted(ISecurityExpressionEvaluator expressionEvaluatorProvider, string operation, object targetObject, IMemberInfo memberPathList) {
            if (targetObject != null && targetObject.GetType() != memberPathList.Owner.Type) {
                return true;
            }
            ServerPermissionRequest upCastRequest = new ServerPermissionRequest(memberPathList.Owner.Type, targetObject, memberPathList.Name, operation, expressionEvaluatorProvider);
            return IsGrantedCore(upCastRequest);
        }
        /// <summary>
        /// True when the member is declared on a registered subclass of currentType. For example, a
        /// member owned by Manager, checked while currentType is Employee and Manager derives from
        /// Employee.
        /// </summary>
        private bool MemberIsUpCasted(IMemberInfo memberInfo, Type currentType) {
            return memberInfo != null && memberInfo.Owner != null && XafTypesInfo.Instance.FindTypeInfo(memberInfo.Owner.Type) != null && !memberInfo.Owner.Type.IsAssignableFrom(currentType) && currentType.IsAssignableFrom(memberInfo.Owner.Type);
        }
        /// <summary>
        /// GrantedInAnyRole needs one role to grant and GrantedInAllRoles needs every role, and
        /// both stop early. With no role groups, Any yields false and All yields true. Any other
        /// mode throws ArgumentException.
        /// </summary>
        private bool MergeIsGrantedResultsFromDifferentRoles(string operation, Type targetType, Type associatedType,
            ISecurityExpressionEvaluator expressionEvaluator, object targetObject, string memberName, IEnumerable<IEnumerable<IOperationPermission>> permissionsGroupedByRole) {
            bool result = false;
            switch (rolesMergingMode) {
                case RolesMergingMode.GrantedInAnyRole:
                    result = permissionsGroupedByRole.Any(delegate(IEnumerable<IOperationPermission> p) {
                        return IsGrantedInSameRole(operation, targetType, associatedType, expressionEvaluator, targetObject, memberName, p);
                    });
                    break;
                case RolesMergingMode.GrantedInAllRoles:
                    result = permissionsGroupedByRole.All(delegate(IEnumerable<IOperationPermission> p) {
                        return IsGrantedInSameRole(operation, targetType, associatedType, expressionEvaluator, targetObject, memberName, p);
                    });
                    break;
                default:
                    throw new ArgumentException();
            }
            return result;
        }
        /// <summary>
        /// Combines one role's criteria into the running result with OR in any-role mode and AND in
        /// all-roles mode. Callers start the running result at "default".
        /// </summary>
        private string MergeCriteriaFromDifferentRoles(string resultCriteria, string roleCriteria) {
            switch (rolesMergingMode) {
                case RolesMergingMode.GrantedInAnyRole:
                    resultCriteria = CriteriaHelper.Or(resultCriteria, roleCriteria);
                    break;
                case RolesMergingMode.GrantedInAllRoles:
                    resultCriteria = CriteriaHelper.And(resultCriteria, roleCriteria);
                    break;
                default:
                    throw new ArgumentException();
            }
            return resultCriteria;
        }
        /// <summary>
        /// Order matters here. The type is resolved first, then the role groups are refreshed, then
        /// unsecured types are let through, and only after that is the member path resolved.
        /// </summary>
        protected virtual bool IsGrantedCore(ServerPermissionRequest request) {
            Guard.ArgumentNotNull(request, "request");
            Logger.AddNode("IsGranted");
            bool result;
            Type targetType = GetTypeToProcess(request.ObjectType, request.TargetObject);
            Logger.AddAttribute("TargetType", targetType.ToString());
            if (targetType == null) {
                throw new InvalidOperationException(ServerSecurityLogLocalizer.Active.GetLocalizedString(ServerSecurityLogMessagesId.CannotObtainType));
            }

            // This replaces the shared field, not a local copy, so it affects later requests as
            // well.
            if (request.PermissionDictionary != null) {
                permissionsGroupedByRole = PermissionsExtractor.GetPermissionsGroupedByRole(request.PermissionDictionary.GetPermissions<IOperationPermission>());
            }
            if (!IsSecuredType(targetType)) {
                Logger.AddAttribute("IsSecuredType", "false");
                result = true;
            }
            else {
                IList<IMemberInfo> memberPath = null;
                // A member name that the type does not declare is denied outright.
                if (!TryExtractMemberPath(targetType, request.MemberName, ref memberPath)) {
                    Logger.AddAttribute("ExtractMemberPath", "false");
                    result = false;
                }
                else
                {
                    // A non-empty path is checked member by member. A null path, meaning no member
                    // name, gets a whole-object check merged across roles.
                    if (memberPath != null && memberPath.Count > 0)
                    {
                        result = IsMemberGrantedComplexPath(request, memberPath);
                    }
                    else
                    {
                        result = MergeIsGrantedResultsFromDifferentRoles(request.Operation, targetType, request.AssociatedType,
                            request.ExpressionEvaluatorProvider, request.TargetObject, request.MemberName, permissionsGroupedByRole);
                    }
                }
            }
            Logger.AddAttribute("Result", result.ToString());
            Logger.ToParentLevel();
            return result;
        }
        /// <summary>
        /// Walks the path from the target object. Every member except the last needs Read, and the
        /// last needs the requested operation. For example, Write on "Customer.Name" of an order
        /// checks Read on Customer against the order, then Write on Name against the customer. The
        /// walk stops false at the first denial and stops true at the first member whose type is
        /// not secured.
        /// </summary>
        private bool IsMemberGrantedComplexPath(ServerPermissionRequest request, IList<IMemberInfo> memberPathList) {
            Guard.ArgumentNotNull(request, "request");
            bool result = true;
            Type currentType = GetTypeToProcess(request.ObjectType, request.TargetObject);
            object currentObject = request.TargetObject;
            // Without a resolvable type, the owner of the first path member is used as the
            // starting type.
            if (currentType == null) {
                if (memberPathList.Count == 0) {
                    throw new InvalidOperationException("memberPathList.Count == 0");
                }
                if (memberPathList[0].Owner == null) {
                    throw new InvalidOperationException("memberPathList[0].Owner");
                }
                currentType = memberPathList[0].Owner.Type;
            }
            for (int i = 0; i < memberPathList.Count; i++) {
                IMemberInfo currentMemberInfo = memberPathList[i];
                Type realType = currentType;
                string operation = i == memberPathList.Count - 1 ? request.Operation : SecurityOperations.Read;
                // Record wrappers keep the declared type, because their runtime type is not the
                // business type.
                if (currentObject != null && !(currentObject is XafDataViewRecord) && !(currentObject is XafInstantFeedbackRecord)) {
                    realType = currentObject.GetType();
                }
                if (MemberIsUpCasted(currentMemberInfo, realType)) {
                    result = IsGrantedCoreUpCasted(request.ExpressionEvaluatorProvider, operation, currentObject, currentMemberInfo);
                }
                else {
                    result = MergeIsGrantedResultsFromDifferentRoles(operation, realType, request.AssociatedType,
                        request.ExpressionEvaluatorProvider, currentObject, currentMemberInfo.Name, permissionsGroupedByRole);
                }
                if (!result) {
                    break;
                }
                if (!IsSecuredType(currentMemberInfo.MemberType)) {
                    result = true;
                    break;
                }
                // Steps to the member's value only when there is an object and the member's type
                // info is persistent. Otherwise later steps run with a null object, which makes
                // them type-level checks.
                if (currentObject != null && currentMemberInfo.MemberTypeInfo != null && currentMemberInfo.MemberTypeInfo.IsPersistent) {
                    currentObject = currentMemberInfo.GetValue(currentObject);
                }
                else {
                    currentObject = null;
                }
            }
            return result;
        }
        /// <summary>
        /// The criteria are fetched before the evaluator is checked for null, and then matched
        /// against the object with Fit.
        /// </summary>
        private bool IsMemberGrantedByCriteria(Type objectType, Type associatedType, object targetObject, string operation, string memberName, ISecurityExpressionEvaluator expressionEvaluator, IEnumerable<IOperationPermission> permissions) {
            bool result = false;
            string criteria = GetMemberCriteriaCore(objectType, associatedType, memberName, operation, permissions);
            if (expressionEvaluator == null) {
                throw new InvalidOperationException("securityExpressionEvaluator == null");
            }
            result = expressionEvaluator.Fit(criteria, targetObject);
            return result;
        }
        /// <summary>
        /// Null or empty criteria mean no restriction, so the object is granted without evaluating
        /// anything.
        /// </summary>
        private bool IsObjectGranted(ISecurityExpressionEvaluator expressionEvaluator, Type objectType, Type associatedType, object obj, string operation, IEnumerable<IOperationPermission> permissions) {
            Guard.ArgumentNotNull(expressionEvaluator, "expressionEvaluator");
            bool result;
            string criteria = GetObjectCriteriaCore(objectType, associatedType, operation, permissions);
            if (String.IsNullOrEmpty(criteria)) {
                result = true;
            }
            else {
                result = expressionEvaluator.Fit(criteria, obj);
            }
            return result;
        }
        /// <summary>
        /// Logs the role name, "unknown" when the role has no RoleNameOperationPermission, and the
        /// policy if present. It then picks one of five checks. Member plus object evaluates member
        /// criteria. An object without a member, unless the operation is Create, evaluates object
        /// criteria. A member without an object, and the remaining non-Navigate cases, test the
        /// criteria string. Navigate with neither falls back to IsTypeGranted. For example, Create
        /// with an object and no member takes the object-criteria string test.
        /// </summary>
        protected virtual bool IsGrantedInSameRole(string operation, Type objectType, Type associatedType, ISecurityExpressionEvaluator expressionEvaluator,
            object targetObject, string memberName, IEnumerable<IOperationPermission> permissions) {
            bool result;
            string roleName = "unknown";
            RoleNameOperationPermission roleNamePermiission = (RoleNameOperationPermission)permissions.FirstOrDefault(p => p is RoleNameOperationPermission);
            if (roleNamePermiission != null) {
                roleName = roleNamePermiission.RoleName;
            }
            Logger.AddNode("ProcessedRole");
            Logger.AddAttribute("RoleName", roleName);
            PermissionPolicy policyPermission = (PermissionPolicy)permissions.FirstOrDefault(p => p is PermissionPolicy);
            if (policyPermission != null) {
                Logger.AddAttribute("PermissionPolicy", policyPermission.SecurityPermissionPolicy.ToString());
            }
            if (!((String.IsNullOrEmpty(memberName)) || (targetObject == null))) {
                result = IsMemberGrantedByCriteria(objectType, associatedType, targetObject, operation, memberName, expressionEvaluator, permissions);
            }
            else if (targetObject != null && operation != SecurityOperations.Create) {
                result = IsObjectGranted(expressionEvaluator, objectType, associatedType, targetObject, operation, permissions);
            }
            else if (!String.IsNullOrEmpty(memberName)) {
                // Only the exact string "1 = 0" denies here. Any conditional criteria counts as
                // granted, because there is no object to test it against.
                result = GetMemberCriteriaCore(objectType, associatedType, memberName, operation, permissions) != "1 = 0";
            }
            else if (operation != SecurityOperations.Navigate) {
                result = GetObjectCriteriaCore(objectType, associatedType, operation, permissions) != "1 = 0";
            }
            else {
                ObjectPermissionsContainer tempOP = new ObjectPermissionsContainer(objectType, associatedType, operation, permissions);
                result = tempOP.IsTypeGranted;
            }
            Logger.AddAttribute("Result", result.ToString());
            Logger.ToParentLevel();
            return result;
        }
        /// <summary>
        /// The cache key uses string.Empty as the member name, so object entries sit beside member
        /// entries in the same dictionary.
        /// </summary>
        private string GetObjectCriteriaCore(Type type, Type associatedType, string operation, IEnumerable<IOperationPermission> permissions) {
            string result;
            if (ForceLoadCriteria) {
                result = criteriaProcessor.GetObjectCriteria(type, associatedType, operation, permissions, Logger);
            }
            else {
                Tuple<Type, Type, string, string, IEnumerable<IOperationPermission>> getCriteriaRequestCache = new Tuple<Type, Type, string, string, IEnumerable<IOperationPermission>>(type, associatedType, operation, string.Empty, permissions);
                if (!criteriaCacheDictionary.TryGetValue(getCriteriaRequestCache, out result)) {
                    result = criteriaProcessor.GetObjectCriteria(type, associatedType, operation, permissions);
                    criteriaCacheDictionary.Add(getCriteriaRequestCache, result);
                }
            }
            return result;
        }
        private string GetMemberCriteriaCore(Type type, Type associatedType, string memberName, string operation, IEnumerable<IOperationPermission> permissions) {
            string result;
            if (ForceLoadCriteria) {
                result = criteriaProcessor.GetMemberCriteria(type, associatedType, operation, memberName, permissions, Logger);
            }
            else {
                Tuple<Type, Type, string, string, IEnumerable<IOperationPermission>> cachedRequest = new Tuple<Type, Type, string, string, IEnumerable<IOperationPermission>>(type, associatedType, operation, memberName, permissions);
                if (!criteriaCacheDictionary.TryGetValue(cachedRequest, out result)) {
                    result = criteriaProcessor.GetMemberCriteria(type, associatedType, operation, memberName, permissions);
                    criteriaCacheDictionary.Add(cachedRequest, result);
                }
            }
            return result;
        }
        /// <summary>
        /// Returns zero or one Read criteria. An unsecured type gives an empty list. In any-role
        /// mode, a role with empty criteria sees every object, so the loop stops and the list comes
        /// back empty. Otherwise each role's criteria are merged from the "default" start. If the
        /// result is still default, for example when there are no role groups, it becomes "1 = 0"
        /// and nothing is visible.
        /// </summary>
        public virtual IList<string> GetObjectCriteria(Type type) {
            string criteria = "default";
            Type targetType = GetTypeToProcess(type, null);
            if (IsSecuredType(targetType)) {
                if (permissionsGroupedByRole != null) {
                    foreach (IEnumerable<IOperationPermission> permissionsInRole in permissionsGroupedByRole) {
                        string curCriteria = GetObjectCriteriaCore(targetType, null, SecurityOperations.Read, permissionsInRole);
                        if (string.IsNullOrEmpty(curCriteria) && rolesMergingMode == RolesMergingMode.GrantedInAnyRole) {
                            criteria = null;
                            break;
                        }
                        criteria = MergeCriteriaFromDifferentRoles(criteria, curCriteria);
                    }
                }
                if (CriteriaHelper.IsDefaultCriteria(criteria)) {
                    criteria = "1 = 0";
                }
            }
            else {
                criteria = null;
            }
            if (criteria != null) {
                return new string[] { criteria };
            }
            return new string[] { };
        }
        /// <summary>
        /// Same flow as GetObjectCriteria, but uses each role's member criteria for memberName.
        /// </summary>
        public virtual IList<string> GetMemberCriteria(Type type, string memberName) {
            string criteria = "default";
            Type targetType = GetTypeToProcess(type, null);
            if (IsSecuredType(targetType)) {
                if (permissionsGroupedByRole != null) {
                    foreach (IEnumerable<IOperationPermission> permissionsInRole in permissionsGroupedByRole) {
                        string curCriteria = GetMemberCriteriaCore(targetType, null, memberName, SecurityOperations.Read, permissionsInRole);
                        if (string.IsNullOrEmpty(curCriteria) && rolesMergingMode == RolesMergingMode.GrantedInAnyRole) {
                            criteria = null;
                            break;
                        }
                        criteria = MergeCriteriaFromDifferentRoles(criteria, curCriteria);
                    }
                }
                if (CriteriaHelper.IsDefaultCriteria(criteria)) {
                    criteria = "1 = 0";
                }
            }
            else {
                criteria = null;
            }
            if (criteria != null) {
                return new string[] { criteria };
            }
            return new string[] { };
        }
        /// <summary>
        /// The request must be a ServerPermissionRequest, or the cast throws. A
        /// DebuggableServerPermissionRequest supplies the logger for this one call.
        /// </summary>
        public bool IsGranted(IPermissionRequest permissionRequest) {
            ServerPermissionRequest request = (ServerPermissionRequest)permissionRequest;
            DebuggableServerPermissionRequest debugableRequest = permissionRequest as DebuggableServerPermissionRequest;
            if (debugableRequest != null) {
                Logger = debugableRequest.SecurityLogger;
            }
            Logger.AddNode(typeof(PermissionRequestProcessor).Name);
            CheckRequest(request);
            bool result = IsGrantedCore(request);
            Logger.ToParentLevel();
            // Resets to the empty logger, so a later call without a debuggable request does not
            // write into this request's logger.
            Logger = null;
            return result;
        }
    }
}

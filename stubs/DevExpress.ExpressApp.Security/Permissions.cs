// Stand-in for the outside security system's permissions and requests (built into fragment 028's assembly): operation permissions, permission dictionaries, request kinds and their caches.
using System;
using System.Collections.Generic;
using System.Linq;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Xpo;

namespace DevExpress.ExpressApp.Security {
    public static class SecurityOperations {
        public const string Read = "Read";
        public const string Write = "Write";
        public const string Create = "Create";
        public const string Delete = "Delete";
        public const string Navigate = "Navigate";
        public const string FullAccess = "Read;Write;Create;Delete;Navigate";
    }
    [Flags]
    public enum SecurityRequestOperations { Read = 1, Write = 2, Create = 4, Delete = 8, Navigate = 16 }
    public enum SecurityPermissionStateResult { Allow, Deny, NotContainPermissions }
    public enum TypeOfMemberGranted { Nothing, AllowByType, AllowByMember, DenyByType, DenyByMember }
    public enum RolesMergingMode { GrantedInAnyRole, GrantedInAllRoles }
    public enum AssociationPermissionsMode { Auto, Manual, ExtendedAuto }
    public enum ObjectAccessModifier { None, Allow, Deny }
    public enum SecurityPermissionPolicy { DenyAllByDefault, ReadOnlyAllByDefault, AllowAllByDefault }

    public interface IOperationPermission {
        string Operation { get; }
    }
    public interface IStatePermission {
        bool IsGranted { get; }
    }
    public interface ICriteriaContainer {
        string Criteria { get; }
    }
    [Serializable]
    public abstract class OperationPermissionBase : IOperationPermission {
        protected OperationPermissionBase(string operation) { Operation = operation; }
        public string Operation { get; private set; }
    }
    [Serializable]
    public class IsAdministratorPermission : OperationPermissionBase {
        public IsAdministratorPermission() : base("IsAdministrator") { }
    }
    [Serializable]
    public class ModelOperationPermission : OperationPermissionBase {
        public ModelOperationPermission() : base("Model") { }
    }
    /// <summary>Marks where the permissions of one role begin.</summary>
    [Serializable]
    public class RoleNameOperationPermission : OperationPermissionBase {
        public RoleNameOperationPermission(string roleName) : base("RoleName") { RoleName = roleName; }
        public string RoleName { get; private set; }
    }
    [Serializable]
    public class PermissionPolicy : OperationPermissionBase {
        public PermissionPolicy(SecurityPermissionPolicy policy) : base("PermissionPolicy") { SecurityPermissionPolicy = policy; }
        public SecurityPermissionPolicy SecurityPermissionPolicy { get; private set; }
    }
    [Serializable]
    public class TypeOperationPermission : OperationPermissionBase {
        public TypeOperationPermission(Type objectType, string operation) : base(operation) { ObjectType = objectType; }
        public Type ObjectType { get; private set; }
    }
    [Serializable]
    public class TypeOperationStatePermission : TypeOperationPermission, IStatePermission {
        public TypeOperationStatePermission(Type objectType, string operation, bool isGranted) : base(objectType, operation) { IsGranted = isGranted; }
        public bool IsGranted { get; private set; }
    }
    [Serializable]
    public class ObjectOperationPermission : OperationPermissionBase, ICriteriaContainer {
        public ObjectOperationPermission(Type objectType, string criteria, string operation) : base(operation) { ObjectType = objectType; Criteria = criteria; }
        public Type ObjectType { get; private set; }
        public string Criteria { get; private set; }
    }
    [Serializable]
    public class ObjectOperationStatePermission : ObjectOperationPermission, IStatePermission {
        public ObjectOperationStatePermission(Type objectType, string criteria, string operation, bool isGranted) : base(objectType, criteria, operation) { IsGranted = isGranted; }
        public bool IsGranted { get; private set; }
    }
    [Serializable]
    public class MemberOperationPermission : OperationPermissionBase {
        public MemberOperationPermission(Type objectType, string memberName, string operation) : base(operation) { ObjectType = objectType; MemberName = memberName; }
        public Type ObjectType { get; private set; }
        public string MemberName { get; private set; }
    }
    [Serializable]
    public class MemberOperationStatePermission : MemberOperationPermission, IStatePermission {
        public MemberOperationStatePermission(Type objectType, string memberName, string operation, string roleName, bool isGranted) : base(objectType, memberName, operation) {
            RoleName = roleName; IsGranted = isGranted;
        }
        public string RoleName { get; private set; }
        public bool IsGranted { get; private set; }
    }
    [Serializable]
    public class MemberCriteriaOperationPermission : MemberOperationPermission, ICriteriaContainer {
        public MemberCriteriaOperationPermission(Type objectType, string memberName, string criteria, string operation) : base(objectType, memberName, operation) { Criteria = criteria; }
        public string Criteria { get; private set; }
    }
    [Serializable]
    public class MemberCriteriaOperationStatePermission : MemberCriteriaOperationPermission, IStatePermission {
        public MemberCriteriaOperationStatePermission(Type objectType, string memberName, string criteria, string operation, string roleName, bool isGranted)
            : base(objectType, memberName, criteria, operation) { RoleName = roleName; IsGranted = isGranted; }
        public string RoleName { get; private set; }
        public bool IsGranted { get; private set; }
    }
    [Serializable]
    public class NavigationOperationStatePermission : OperationPermissionBase, IStatePermission {
        public NavigationOperationStatePermission(string itemPath, bool isGranted) : base(SecurityOperations.Navigate) { ItemPath = itemPath; IsGranted = isGranted; }
        public string ItemPath { get; private set; }
        public bool IsGranted { get; private set; }
    }

    /// <summary>Gives permissions and the providers (e.g. roles) whose permissions count too.</summary>
    public interface IOperationPermissionProvider {
        IEnumerable<IOperationPermission> GetPermissions();
        IEnumerable<IOperationPermissionProvider> GetChildren();
    }
    public interface IPermissionPolicyRole {
        string Name { get; }
        bool IsAdministrative { get; }
        SecurityPermissionPolicy PermissionPolicy { get; }
        IEnumerable<IOperationPermission> GetPermissions();
    }
    public interface IPermissionPolicyUser {
        string UserName { get; }
        IEnumerable<IPermissionPolicyRole> Roles { get; }
    }
    public interface IPermissionDictionary {
        IEnumerable<T> GetPermissions<T>() where T : IOperationPermission;
        T FindFirst<T>() where T : IOperationPermission;
    }
    [Serializable]
    public class PermissionDictionary : IPermissionDictionary {
        readonly List<IOperationPermission> permissions;
        public PermissionDictionary(IEnumerable<IOperationPermission> permissions) { this.permissions = permissions.ToList(); }
        public IEnumerable<T> GetPermissions<T>() where T : IOperationPermission { return permissions.OfType<T>().ToList(); }
        public T FindFirst<T>() where T : IOperationPermission { return permissions.OfType<T>().FirstOrDefault(); }
    }
    /// <summary>Reads permissions from users and roles; a role's permissions start with its RoleNameOperationPermission.</summary>
    public static class PermissionsExtractor {
        static IEnumerable<IOperationPermission> RolePermissions(IPermissionPolicyRole role) {
            yield return new RoleNameOperationPermission(role.Name);
            yield return new PermissionPolicy(role.PermissionPolicy);
            if(role.IsAdministrative) yield return new IsAdministratorPermission();
            foreach(IOperationPermission permission in role.GetPermissions()) yield return permission;
        }
        static void Collect(IOperationPermissionProvider provider, List<IOperationPermission> into, HashSet<IOperationPermissionProvider> seen) {
            if(provider == null || !seen.Add(provider)) return;
            into.AddRange(provider.GetPermissions());
            foreach(IOperationPermissionProvider child in provider.GetChildren()) Collect(child, into, seen);
        }
        public static IEnumerable<IEnumerable<IOperationPermission>> GetPermissionsGroupedByRole(IPermissionPolicyUser user) {
            return user.Roles.Select(r => (IEnumerable<IOperationPermission>)RolePermissions(r).ToList()).ToList();
        }
        /// <summary>Splits a flat list at each role marker; permissions before the first marker form a group of their own.</summary>
        public static IEnumerable<IEnumerable<IOperationPermission>> GetPermissionsGroupedByRole(IEnumerable<IOperationPermission> permissions) {
            var groups = new List<List<IOperationPermission>>();
            List<IOperationPermission> current = null;
            foreach(IOperationPermission permission in permissions) {
                if(current == null || permission is RoleNameOperationPermission) {
                    current = new List<IOperationPermission>();
                    groups.Add(current);
                }
                current.Add(permission);
            }
            return groups;
        }
        public static IPermissionDictionary GetPermissionDictionary(IPermissionPolicyUser user) {
            return new PermissionDictionary(GetPermissionsGroupedByRole(user).SelectMany(p => p));
        }
        public static IPermissionDictionary GetPermissionDictionary(IOperationPermissionProvider provider) {
            var permissions = new List<IOperationPermission>();
            Collect(provider, permissions, new HashSet<IOperationPermissionProvider>());
            return new PermissionDictionary(permissions);
        }
        public static IPermissionDictionary GetPermissionDictionary(IEnumerable<IOperationPermission> permissions) { return new PermissionDictionary(permissions); }
        public static IPermissionDictionary GetPermissionDictionary(IEnumerable<IEnumerable<IOperationPermission>> permissionsGroupedByRole) {
            return new PermissionDictionary(permissionsGroupedByRole.SelectMany(p => p));
        }
        public static IPermissionDictionary GetPermissionDictionaryFromUser(object user) {
            if(user is IPermissionPolicyUser) return GetPermissionDictionary((IPermissionPolicyUser)user);
            if(user is IOperationPermissionProvider) return GetPermissionDictionary((IOperationPermissionProvider)user);
            return new PermissionDictionary(new IOperationPermission[0]);
        }
    }

    public interface IPermissionRequestProcessor {
        bool IsGranted(IPermissionRequest permissionRequest);
    }
    public abstract class PermissionRequestProcessorBase<T> : IPermissionRequestProcessor where T : IPermissionRequest {
        public abstract bool IsGranted(T permissionRequest);
        bool IPermissionRequestProcessor.IsGranted(IPermissionRequest permissionRequest) { return IsGranted((T)permissionRequest); }
    }
    public interface ISecurityCriteriaProvider2 {
        IList<string> GetObjectCriteria(Type type);
        IList<string> GetMemberCriteria(Type type, string memberName);
    }
    public interface ISelectDataSecurity : IRequestSecurity {
        IList<string> GetObjectCriteria(Type type);
        IList<string> GetMemberCriteria(Type type, string memberName);
    }
    public interface ISelectDataSecurityProvider {
        ISelectDataSecurity CreateSelectDataSecurity();
    }
    public interface ISupportOptimizedPermissionRequestProcessor {
        bool UseOptimizedPermissionRequestProcessor { get; }
    }
    /// <summary>Tells whether an object fits criteria text.</summary>
    public interface ISecurityExpressionEvaluator {
        bool Fit(string criteria, object targetObject);
    }
    /// <summary>Evaluates criteria text against objects of an object space; empty criteria fit every object.</summary>
    public class SecurityExpressionEvaluator : ISecurityExpressionEvaluator {
        readonly Dictionary<string, Data.Filtering.CriteriaOperator> parsed = new Dictionary<string, Data.Filtering.CriteriaOperator>();
        public SecurityExpressionEvaluator(IObjectSpace objectSpace) { ObjectSpace = objectSpace; }
        public IObjectSpace ObjectSpace { get; private set; }
        public bool Fit(string criteria, object targetObject) {
            if(string.IsNullOrEmpty(criteria)) return true;
            Data.Filtering.CriteriaOperator criteriaOperator;
            if(!parsed.TryGetValue(criteria, out criteriaOperator)) {
                criteriaOperator = Data.Filtering.CriteriaOperator.Parse(criteria);
                parsed.Add(criteria, criteriaOperator);
            }
            return ReferenceEquals(criteriaOperator, null) || criteriaOperator.Fit(targetObject);
        }
    }

    /// <summary>May the current user do the operation on the type, object or member?</summary>
    [Serializable]
    public class ServerPermissionRequest : IPermissionRequest {
        public ServerPermissionRequest(Type objectType, object targetObject, string memberName, string operation, ISecurityExpressionEvaluator expressionEvaluatorProvider)
            : this(objectType, null, targetObject, memberName, operation, expressionEvaluatorProvider) { }
        public ServerPermissionRequest(Type objectType, object targetObject, string memberName, string operation, ISecurityExpressionEvaluator expressionEvaluatorProvider, IPermissionDictionary permissionDictionary)
            : this(objectType, null, targetObject, memberName, operation, expressionEvaluatorProvider) { PermissionDictionary = permissionDictionary; }
        public ServerPermissionRequest(Type objectType, Type associatedType, object targetObject, string memberName, string operation, ISecurityExpressionEvaluator expressionEvaluatorProvider) {
            ObjectType = objectType;
            AssociatedType = associatedType;
            TargetObject = targetObject;
            MemberName = memberName;
            Operation = operation;
            ExpressionEvaluatorProvider = expressionEvaluatorProvider;
        }
        public Type ObjectType { get; private set; }
        public Type AssociatedType { get; private set; }
        public object TargetObject { get; private set; }
        public string MemberName { get; private set; }
        public string Operation { get; private set; }
        public ISecurityExpressionEvaluator ExpressionEvaluatorProvider { get; private set; }
        public IPermissionDictionary PermissionDictionary { get; private set; }
        public IObjectSpace ObjectSpace {
            get { var evaluator = ExpressionEvaluatorProvider as SecurityExpressionEvaluator; return evaluator != null ? evaluator.ObjectSpace : null; }
        }
        public virtual object GetHashObject() {
            return string.Join("|", ObjectType == null ? "" : ObjectType.FullName, AssociatedType == null ? "" : AssociatedType.FullName,
                TargetObject == null ? "" : System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(TargetObject).ToString(), MemberName ?? "", Operation ?? "");
        }
    }
    /// <summary>A server request whose processing is written to an XML log.</summary>
    public class DebuggableServerPermissionRequest : ServerPermissionRequest {
        public DebuggableServerPermissionRequest(IObjectSpace objectSpace, Type objectType, string operation, string memberName, object targetObject)
            : base(objectType, targetObject, memberName, operation, new SecurityExpressionEvaluator(objectSpace)) {
            SecurityLogger = new XMLSecurityLogger();
        }
        public XMLSecurityLogger SecurityLogger { get; private set; }
    }
    /// <summary>A request from the UI about an object of an object space.</summary>
    public class PermissionRequest : IPermissionRequest {
        public PermissionRequest(IObjectSpace objectSpace, Type objectType, string operation, object targetObject = null, string memberName = null) {
            ObjectSpace = objectSpace; ObjectType = objectType; Operation = operation; TargetObject = targetObject; MemberName = memberName;
        }
        public PermissionRequest(Type objectType, string operation) : this(null, objectType, operation) { }
        public IObjectSpace ObjectSpace { get; private set; }
        public Type ObjectType { get; private set; }
        public string Operation { get; private set; }
        public object TargetObject { get; private set; }
        public string MemberName { get; private set; }
        public object GetHashObject() {
            return string.Join("|", ObjectType.FullName, Operation, TargetObject == null ? "" : System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(TargetObject).ToString(), MemberName ?? "");
        }
    }
    public class NavigationPermissionRequest : IPermissionRequest {
        public NavigationPermissionRequest(string itemPath, Type targetType = null, object targetObject = null, IObjectSpace objectSpace = null) {
            ItemPath = itemPath; TargetType = targetType; TargetObject = targetObject; ObjectSpace = objectSpace;
        }
        public string ItemPath { get; private set; }
        public Type TargetType { get; private set; }
        public object TargetObject { get; private set; }
        public IObjectSpace ObjectSpace { get; private set; }
        public object GetHashObject() { return "Navigate|" + ItemPath + "|" + (TargetType == null ? "" : TargetType.FullName); }
    }
    [Serializable]
    public class ModelOperationPermissionRequest : IPermissionRequest {
        public object GetHashObject() { return "Model"; }
    }
    [Serializable]
    public class AdministrativePermissionRequest : IPermissionRequest {
        public object GetHashObject() { return "IsAdministrator"; }
    }
    /// <summary>A request that is always evaluated again, never answered from a cache.</summary>
    public class NoCacheablePermissionRequest : IPermissionRequest {
        public readonly IPermissionRequest permissionRequest;
        public NoCacheablePermissionRequest(IPermissionRequest permissionRequest) { this.permissionRequest = permissionRequest; }
        public object GetHashObject() { return permissionRequest.GetHashObject(); }
    }
    /// <summary>Answers already given, by each request's hash object.</summary>
    public class RequestGrantedCache {
        readonly Dictionary<object, bool> results = new Dictionary<object, bool>();
        public bool TryGetValue(IPermissionRequest request, out bool isGranted) { return results.TryGetValue(request.GetHashObject(), out isGranted); }
        public void Set(IPermissionRequest request, bool isGranted) { results[request.GetHashObject()] = isGranted; }
        public void Clear() { results.Clear(); }
    }
    public class CustomizeRequestProcessorsEventArgs : EventArgs {
        public CustomizeRequestProcessorsEventArgs(IDictionary<Type, IPermissionRequestProcessor> processors, IPermissionDictionary permissions) { Processors = processors; Permissions = permissions; }
        public IDictionary<Type, IPermissionRequestProcessor> Processors { get; private set; }
        public IPermissionDictionary Permissions { get; private set; }
    }
    public class CustomGetBatchRequestsEventArgs : System.ComponentModel.HandledEventArgs {
        public CustomGetBatchRequestsEventArgs(IPermissionRequest permissionRequest) { PermissionRequest = permissionRequest; RequestList = new List<IPermissionRequest>(); }
        public IPermissionRequest PermissionRequest { get; private set; }
        public List<IPermissionRequest> RequestList { get; private set; }
    }

    /// <summary>Writes how a request was decided, as nested nodes with attributes.</summary>
    public interface ISecurityLogger {
        void AddNode(string name);
        void AddNode(string name, bool closeNode, params Tuple<string, string>[] attributes);
        void AddAttribute(string name, string value);
        void ToParentLevel();
    }
    public sealed class EmptySecurityLogger : ISecurityLogger {
        public static readonly EmptySecurityLogger Instance = new EmptySecurityLogger();
        EmptySecurityLogger() { }
        public void AddNode(string name) { }
        public void AddNode(string name, bool closeNode, params Tuple<string, string>[] attributes) { }
        public void AddAttribute(string name, string value) { }
        public void ToParentLevel() { }
    }
    public class XMLSecurityLogger : ISecurityLogger {
        readonly System.Xml.Linq.XElement root = new System.Xml.Linq.XElement("SecurityDiagnostic");
        System.Xml.Linq.XElement current;
        public XMLSecurityLogger() { current = root; }
        public void AddNode(string name) { AddNode(name, false); }
        public void AddNode(string name, bool closeNode, params Tuple<string, string>[] attributes) {
            var node = new System.Xml.Linq.XElement(name);
            foreach(var attribute in attributes) node.SetAttributeValue(attribute.Item1, attribute.Item2 ?? "");
            current.Add(node);
            if(!closeNode) current = node;
        }
        public void AddAttribute(string name, string value) { current.SetAttributeValue(name, value ?? ""); }
        public void ToParentLevel() { if(current.Parent != null) current = current.Parent; }
        public string GetDiagnosticLog() { return root.ToString(); }
    }
}

/*
 * Builds string keys that identify a permission request, and builds batches of
 * SerializablePermissionRequest objects describing every object-level and member-level check for
 * one object. The key joins the type's full name, operation, object handle and member name, each
 * in single quotes, separated by " - ", with any null or empty part written as null. It also finds
 * an object space for a user type by searching providers for one whose entity store registers that
 * type.
 */
using System;
using System.Linq;
using System.Collections.Generic;
using System.Text;
using DevExpress.ExpressApp.Security.ClientServer;
using System.ComponentModel;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.DC;

namespace DevExpress.ExpressApp.Security.Adapters {
    public static class IsGrantedAdapterHelper {
        public static string GetRequestHashCode(IObjectSpace objectSpace, Type objectType, object targetObject, string memberName, string operation) {
            string targetObjectHandle;
            if(targetObject is string) {
                targetObjectHandle = (string)targetObject;
            }
            else {
                // A string target is taken as an already computed handle. A null target or null
                // space becomes the literal "null".
                targetObjectHandle = targetObject == null || objectSpace == null ? "null" : objectSpace.GetObjectHandle(targetObject);
            }
            return GetRequestHashCode(objectType, targetObjectHandle, memberName, operation);
        }
        /// <summary>
        /// When the space has unsaved changes, the space's own hash code is appended, so a modified
        /// space yields a different key from the same request on an unmodified one.
        /// </summary>
        public static string UpdateHashCodeWithObjectSpace(object hashCode, IObjectSpace objectSpace) {
            string result = hashCode.ToString();
            if(objectSpace.IsModified) {
                result = result + objectSpace.GetHashCode();
            }
            return result;
        }
        /// <summary>
        /// Example: type A.B, operation Read, handle h1 and member null give 'A.B' - 'Read' - 'h1'
        /// - 'null'.
        /// </summary>
        public static string GetRequestHashCode(Type objectType, string targetObjectHandle, string memberName, string operation) {
            StringBuilder result = new StringBuilder();
            result.Append("'");
            result.Append(objectType.FullName == null || objectType.FullName == "" ? "null" : objectType.FullName);
            result.Append("' - '");
            result.Append(operation == null || operation == "" ? "null" : operation);
            result.Append("' - '");
            result.Append(targetObjectHandle == null || targetObjectHandle == "" ? "null" : targetObjectHandle);
            result.Append("' - '");
            result.Append(memberName == null || memberName == "" ? "null" : memberName);
            result.Append("'");
            return result.ToString();
        }
        /// <summary>
        /// Example: operation Write and no member give Read, Delete, Navigate and Create object
        /// requests, then Read and Write for each visible property of a secured type, then the
        /// Write request last. The objectSpace is only used when targetObject is not null.
        /// </summary>
        public static IList<SerializablePermissionRequest> CreateSerializablePermissionRequest(IObjectSpace objectSpace, Type objectType, object targetObject, string memberName, string operation) {
            string targetObjectHandle = targetObject == null ? null : objectSpace.GetObjectHandle(targetObject);
            SerializablePermissionRequest request = new SerializablePermissionRequest(objectType, memberName, targetObjectHandle, operation);
            List<SerializablePermissionRequest> result = new List<SerializablePermissionRequest>();
            string[] operations = "Read;Write;Delete;Navigate;Create".Split(';');
            foreach(string operationItem in operations) {
                string itemOperation = operationItem.Trim();
                SerializablePermissionRequest requestItem = new SerializablePermissionRequest(objectType, null, targetObjectHandle, itemOperation);
                // Both keys are built with the same argument order, so they match only when
                // memberName is null or empty and operation equals the loop's operation. That
                // request is skipped here and added at the end.
                if(GetRequestHashCode(objectType, null, targetObjectHandle, itemOperation) != GetRequestHashCode(objectType, memberName, targetObjectHandle, operation)) {
                    result.Add(requestItem);
                }
            }
            ITypeInfo typeInfo = XafTypesInfo.Instance.FindTypeInfo(objectType);
            if(typeInfo != null && SecurityStrategy.IsSecuredType(typeInfo.Type)) {
                List<string> members = new List<string>();
                foreach(IMemberInfo memberInfo in typeInfo.Members) {
                    // The members list keeps each property name to one Read and Write pair even if
                    // typeInfo lists the name twice.
                    if(memberInfo.IsVisible && memberInfo.IsProperty && !members.Contains(memberInfo.Name)) {
                        SerializablePermissionRequest requestRead = new SerializablePermissionRequest(objectType, memberInfo.Name, targetObjectHandle, "Read");
                        result.Add(requestRead);
                        SerializablePermissionRequest requestWrite = new SerializablePermissionRequest(objectType, memberInfo.Name, targetObjectHandle, "Write");
                        result.Add(requestWrite);
                        members.Add(memberInfo.Name);
                    }
                }
            }
            // A member request for Read or Write on a listed property already exists in the batch
            // and is not added a second time.
            if(!result.Any(p => EqualsSerializablePermissionRequest(p, request))) {
                result.Add(request);
            }
            return result;
        }
        /// <summary>
        /// Compares the four fields with ==, so strings match by value and a null matches only
        /// null.
        /// </summary>
        public static bool EqualsSerializablePermissionRequest(SerializablePermissionRequest left, SerializablePermissionRequest right) {
            bool result = true;
            result &= left.MemberName == right.MemberName;
            result &= left.ObjectType == right.ObjectType;
            result &= left.Operation == right.Operation;
            result &= left.TargetObjectHandle == right.TargetObjectHandle;
            return result;
        }
        /// <summary>
        /// Returns the first provider whose entity store registers the original type of userType. A
        /// SecuredObjectSpaceProvider gets an XPObjectSpace built from its types info, type source
        /// and data layer, with a fresh UnitOfWork, instead of its CreateObjectSpace. With no match
        /// the result is null.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public static IObjectSpace GetPermissionProviderObjectSpace(IEnumerable<IObjectSpaceProvider> objectSpaceProviders, Type userType) {
            IObjectSpaceProvider provider = null;
            foreach(IObjectSpaceProvider eachProvider in objectSpaceProviders) {
                Type originalType = eachProvider.EntityStore.GetOriginalType(userType);
                if(originalType != null && eachProvider.EntityStore.RegisteredEntities.Contains(originalType)) {
                    provider = eachProvider;
                    break;
                }
            }
            IObjectSpace result = null;
            if(provider is ClientServer.SecuredObjectSpaceProvider) {
                ClientServer.SecuredObjectSpaceProvider securedObjectSpaceProvider = (ClientServer.SecuredObjectSpaceProvider)provider;
                result = new Xpo.XPObjectSpace(securedObjectSpaceProvider.TypesInfo, securedObjectSpaceProvider.XpoTypeInfoSource,
                    () => new DevExpress.Xpo.UnitOfWork(securedObjectSpaceProvider.DataLayer));
            } else if(provider != null) {
                result = provider.CreateObjectSpace();
            }
            return result;
        }
    }
}

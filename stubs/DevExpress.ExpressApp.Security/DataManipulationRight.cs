// Stand-in for the framework's data-manipulation rights (built into fragment 028's assembly, beside the permission requests it asks with): whether the current security lets an object be read, and the handle of a request's object.
using System;
using DevExpress.ExpressApp.Security;

namespace DevExpress.ExpressApp {
    public static class DataManipulationRight {
        /// <summary>The object's handle in its object space, or null for no object (a type-level request).</summary>
        public static string GetTargetObjectHandle(IObjectSpace objectSpace, object targetObject) {
            if(targetObject == null || objectSpace == null || objectSpace.IsNewObject(targetObject)) return null;
            return objectSpace.GetObjectHandle(targetObject);
        }
        /// <summary>Whether the security system grants Read of the object (or of its member, when memberName is given); without security everything may be read.</summary>
        public static bool CanRead(Type objectType, string memberName, object targetObject, CollectionSourceBase collectionSource, IObjectSpace objectSpace) {
            return SecuritySystem.IsGranted(new PermissionRequest(objectSpace, objectType, SecurityOperations.Read, targetObject, memberName));
        }
    }
}

/*
 * Defines the data that moves between a client and a middle-tier security server. A result bundle
 * holds commit results, object-layer results and a list of per-object permission records. Each
 * record carries a type, a key, blocked and read-only members and delete and write rights, and can
 * be compared field by field. A server description object writes and reads its own settings by key
 * through ISerializable. The user and role types in it travel as assembly-qualified name strings
 * and are resolved again when read.
 */
using System;
using System.Collections.Generic;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.Security;
using System.Text;
using DevExpress.ExpressApp.Security;
using DevExpress.Xpo;

namespace DevExpress.ExpressApp.Security.ClientServer {
    [Serializable]
    public class SerializableSecurityObjectResult {
        public CommitObjectStubsResult[] CommitObjectStubsResult { get; set; }
        public SerializableObjectLayerResult<XPObjectStubCollection[]> SerializableObjectLayerResults { get; set; }
        public SerializableObjectLayerResult<XPObjectStubCollection> SerializableObjectLayerResult { get; set; }
        public IEnumerable<MiddleTierSecurityObject> ObjectPermissions { get; set; }
        /// <summary>
        /// Starts ObjectPermissions as an empty collection, so readers can enumerate it without a
        /// null check unless a caller later assigns null.
        /// </summary>
        public SerializableSecurityObjectResult() {
            ObjectPermissions = new System.Collections.ObjectModel.Collection<MiddleTierSecurityObject>();
        }
    }
    [Serializable]
    public class MiddleTierSecurityObject : ISecurityObject {
        public bool LoadReadOnlyMembers { get; set; }
        public string StringType { get; set; }
        public string StringKey { get; set; }
        public string BlockedMembers { get; set; }
        public bool AllowDelete { get; set; }
        public string ReadOnlyMembers { get; set; }
        public bool AllowWrite { get; set; }
        /// <summary>
        /// Compares type, key, blocked members and the delete and write rights using ordinal string
        /// equality. A null argument throws NullReferenceException.
        /// </summary>
        internal bool IsEquals(MiddleTierSecurityObject sourceObjectData) {
            bool result = this.StringType == sourceObjectData.StringType &&
                          this.StringKey == sourceObjectData.StringKey &&
                          this.BlockedMembers == sourceObjectData.BlockedMembers &&
                          this.AllowDelete == sourceObjectData.AllowDelete &&
                          this.AllowWrite == sourceObjectData.AllowWrite;
            // ReadOnlyMembers is compared only when this instance's LoadReadOnlyMembers is set,
            // and the argument's own flag is never consulted. For example, two records that differ
            // only in ReadOnlyMembers compare equal when the receiver's flag is false, but unequal
            // when the receiver's flag is true.
            if(this.LoadReadOnlyMembers) {
                result &= this.ReadOnlyMembers == sourceObjectData.ReadOnlyMembers;
            }
            return result;
        }
    }
    [Serializable]
    public class SecurityStrategyServerInfo : ISerializable {
        public object LogonParameters { get; set; }
        public bool NeedLogonParameters { get; set; }
        public bool IsLogoffEnabled { get; set; }
        public bool SupportNavigationPermissionsForTypes { get; set; }
        public ObjectAccessModifier EnableAutoAssociationPermissionsModifier { get; set; }
        public AssociationPermissionsMode AssociationPermissionsMode { get; set; }
        public bool UseOptimizedPermissionRequestProcessor { get; set; }
        public Type UserType { get; set; }
        public Type RoleType { get; set; }
        public InstanceContextMode InstanceContextMode { get; set; }
        public SecurityStrategyServerInfo() { }
        /// <summary>
        /// Deserialization constructor. It reads the same ten keys that GetObjectData writes, so a
        /// key renamed or dropped on one side makes GetValue or GetBoolean throw
        /// SerializationException on the other.
        /// </summary>
        public SecurityStrategyServerInfo(SerializationInfo info, StreamingContext context) {
            this.LogonParameters = info.GetValue("LogonParameters", typeof(object));
            this.NeedLogonParameters = info.GetBoolean("NeedLogonParameters");
            this.IsLogoffEnabled = info.GetBoolean("IsLogoffEnabled");
            this.UseOptimizedPermissionRequestProcessor = info.GetBoolean("UseOptimizedPermissionRequestProcessor");
            this.SupportNavigationPermissionsForTypes = info.GetBoolean("SupportNavigationPermissionsForTypes");
            this.EnableAutoAssociationPermissionsModifier = (ObjectAccessModifier)info.GetValue("EnableAutoAssociationPermissionsModifier", typeof(ObjectAccessModifier));
            AssociationPermissionsMode = (AssociationPermissionsMode)info.GetValue("AssociationPermissionsMode", typeof(AssociationPermissionsMode));
            string userTypeName = info.GetString("UserTypeName");
            // A null or empty name restores null. This Type.GetType overload also returns null,
            // rather than throwing, when the assembly-qualified name cannot be resolved in the
            // receiving process.
            this.UserType = string.IsNullOrEmpty(userTypeName) ? null : Type.GetType(userTypeName);
            string roleTypeName = info.GetString("RoleTypeName");
            this.RoleType = string.IsNullOrEmpty(roleTypeName) ? null : Type.GetType(roleTypeName);
            this.InstanceContextMode = (InstanceContextMode)info.GetValue("InstanceContextMode", typeof(InstanceContextMode));
        }
        [SecurityCritical]
        public void GetObjectData(SerializationInfo info, StreamingContext context) {
            // LogonParameters is stored as a plain object, so its runtime type must itself be
            // serializable by the formatter in use.
            info.AddValue("LogonParameters", LogonParameters);
            info.AddValue("NeedLogonParameters", NeedLogonParameters);
            info.AddValue("IsLogoffEnabled", IsLogoffEnabled);
            info.AddValue("UseOptimizedPermissionRequestProcessor", UseOptimizedPermissionRequestProcessor);
            info.AddValue("SupportNavigationPermissionsForTypes", SupportNavigationPermissionsForTypes);
            info.AddValue("EnableAutoAssociationPermissionsModifier", EnableAutoAssociationPermissionsModifier);
            info.AddValue("AssociationPermissionsMode", AssociationPermissionsMode);
            // Types are written as assembly-qualified names rather than Type objects. A null type
            // becomes a null string, which the constructor maps back to null.
            info.AddValue("UserTypeName", UserType != null ? UserType.AssemblyQualifiedName : null);
            info.AddValue("RoleTypeName", RoleType != null ? RoleType.AssemblyQualifiedName : null);
            info.AddValue("InstanceContextMode", InstanceContextMode);
        }
    }
}

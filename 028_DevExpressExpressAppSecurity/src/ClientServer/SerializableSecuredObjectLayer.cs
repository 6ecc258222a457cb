/*
 * Builds per-object permission snapshots (MiddleTierSecurityObject) for objects passing through a
 * secured session layer, and checks them again before saving. When the parent session uses a
 * SecuredSessionObjectLayer, the constructor subscribes to its load and save events, which collect
 * objects in parentObjects. GetSecurityObjectsData turns the collected objects, or the items of a
 * named collection member, into snapshots through FillObject, then clears the list. On
 * ObjectSaving, the snapshot sent in permissionsToCommit is compared with one freshly computed for
 * the parent-session copy, and a mismatch aborts the save with SecurityCannotSaveChangesException.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using DevExpress.Data.Filtering;
using DevExpress.ExpressApp;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Security;
using DevExpress.ExpressApp.Utils;
using DevExpress.Xpo;
using DevExpress.Xpo.Helpers;
using DevExpress.Xpo.Metadata;
using DevExpress.Xpo.Metadata.Helpers;

namespace DevExpress.ExpressApp.Security.ClientServer {
    public class SerializableSecuredObjectLayer : SerializableObjectLayer {
        /// <summary>
        /// Snapshots supplied with the commit; when null, GetSourceData finds nothing and the
        /// pre-save check is skipped.
        /// </summary>
        IEnumerable<MiddleTierSecurityObject> permissionsToCommit;
        SecuredSessionObjectLayer securedSessionObjectLayer;
        ISelectDataSecurity security;
        SecurityContext securityContext;
        ISecurityExpressionEvaluator expressionEvaluator;
        /// <summary>
        /// Static, so it is shared by every instance; when true, FillObject also computes
        /// write-denied members for writable objects.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never), Browsable(false)]
        public static bool LoadReadOnlyMembers {
            get;
            set;
        }
        public SerializableSecuredObjectLayer(Session parentSession)
            : this(parentSession, false) { }
        public SerializableSecuredObjectLayer(Session parentSession, bool throughCommitMode)
            : this(parentSession, throughCommitMode, null, null) { }
        /// <summary>
        /// Filled by the event handlers and emptied by GetSecurityObjectsData; it is not
        /// deduplicated, so an object added by both a load and a save is processed twice.
        /// </summary>
        private List<object> parentObjects = new List<object>();
        public SerializableSecuredObjectLayer(Session parentSession, bool throughCommitMode, IEnumerable<MiddleTierSecurityObject> permissionsToCommit, ISelectDataSecurity security) : base(parentSession, throughCommitMode) {
            this.permissionsToCommit = permissionsToCommit;
            this.security = security;
            // Handlers, context and evaluator are set up only for a secured layer; otherwise
            // nothing is ever collected and GetSecurityObjectsData returns an empty list.
            this.securedSessionObjectLayer = parentSession.ObjectLayer as SecuredSessionObjectLayer;
            if (securedSessionObjectLayer != null) {
                parentSession.ObjectSaving += ParentSession_ObjectSaving;
                // ObjectSaving is watched on parentSession, but ObjectSaved is watched on the
                // secured layer's own ParentSession, one level further down.
                securedSessionObjectLayer.ParentSession.ObjectSaved += ParentSession_ObjectSaved;
                securedSessionObjectLayer.ObjectsLoaded += SessionObjectLayer_ObjectsLoaded;
                securityContext = new SecurityContext(securedSessionObjectLayer, null, securedSessionObjectLayer.SecurityRuleProvider, null, ParentSession);
                expressionEvaluator = new SimpleSecurityExpressionEvaluator(securityContext);
            }
        }
        /// <summary>
        /// Flattens one level: the items of a loaded collection are added one by one, and other
        /// results are added as they are. For example, a loaded list of three objects adds three
        /// entries.
        /// </summary>
        void SessionObjectLayer_ObjectsLoaded(object sender, ObjectsLoadedEventArgs e) {
            foreach (object parentObject in e.ParentObjects) {
                ICollection list = parentObject as ICollection;
                if (list != null) {
                    foreach (var item in list) {
                        parentObjects.Add(item);
                    }
                }
                else {
                    parentObjects.Add(parentObject);
                }
            }
        }
        void ParentSession_ObjectSaved(object sender, ObjectManipulationEventArgs e) {
            parentObjects.Add(e.Object);
        }

        /// <summary>
        /// The check applies only when the saving session has a secured layer, the object has XPO
        /// class info, the rule provider is an ISecurityRuleProvider2, and the client sent a
        /// snapshot for this object.
        /// </summary>
        void ParentSession_ObjectSaving(object sender, ObjectManipulationEventArgs e) {
            var objectLayer = e.Session.ObjectLayer as SecuredSessionObjectLayer;
            var xpClassInfoProvider = e.Object as IXPClassInfoProvider;
            var sourceObject = GetSourceData(e.Object);

            if (objectLayer != null && xpClassInfoProvider != null &&
                objectLayer.SecurityRuleProvider is ISecurityRuleProvider2 && sourceObject != null) {
                // Resolves the same object by key in the layer's parent session, so permissions
                // are evaluated on that copy.
                var parentKeyValue = objectLayer.ParentSession.GetKeyValue(e.Object);
                var parentObject = objectLayer.ParentSession.GetObjectByKey(e.Session.GetClassInfo(e.Object), parentKeyValue);
                var middleTierSecurityObject = FillObject(parentObject);
                
                // A null fresh snapshot (unsecured type, no key) skips the comparison; any
                // difference IsEquals reports aborts the save.
                if (middleTierSecurityObject != null && !middleTierSecurityObject.IsEquals(sourceObject)) {
                    throw new SecurityCannotSaveChangesException("Cannot save changes because user permissions are updated. Refresh or reload the current View and retry.");
                }
            }
        }
        /// <summary>
        /// Returns null for data-view and instant-feedback records, for objects without class info
        /// or of unsecured types, and when security, the key property or the key value is null.
        /// Otherwise StringKey is the key's ToString and StringType is the full type name. For
        /// example, key 5 of Ns.Order gives "5" and "Ns.Order".
        /// </summary>
        private MiddleTierSecurityObject FillObject(object targetObject) {
            MiddleTierSecurityObject securityDetail = null;
            if (targetObject is XafDataViewRecord || targetObject is XafInstantFeedbackRecord) {
                return securityDetail;
            }
            IXPClassInfoProvider provider = targetObject as IXPClassInfoProvider;
            if (provider != null && SecurityStrategy.IsSecuredType(provider.ClassInfo.ClassType)) {
                XPClassInfo classInfo = provider.ClassInfo;
                if (security != null && classInfo.KeyProperty != null) {
                    object targetID = classInfo.KeyProperty.GetValue(targetObject);
                    if (targetID != null) {
                        securityDetail = new MiddleTierSecurityObject();
                        securityDetail.StringKey = targetID.ToString();
                        securityDetail.StringType = classInfo.ClassType.FullName;
                        securityDetail.AllowWrite = IsGranted(classInfo.ClassType, targetObject, null, "Write", expressionEvaluator);
                        securityDetail.AllowDelete = IsGranted(classInfo.ClassType, targetObject, null, "Delete", expressionEvaluator);
                        securityDetail.BlockedMembers = GetBlockedMembers(classInfo.ClassType, targetObject);
                        // Read-only members are computed only when object-level Write is granted
                        // and the static flag is on; otherwise ReadOnlyMembers keeps its default.
                        if (securityDetail.AllowWrite && LoadReadOnlyMembers) {
                            securityDetail.LoadReadOnlyMembers = LoadReadOnlyMembers;
                            securityDetail.ReadOnlyMembers = GetDeniedMembers(classInfo.ClassType, "Write", targetObject, expressionEvaluator);
                        }
                    }
                }
            }
            return securityDetail;
        }
        /// <summary>
        /// Runs a member-level check for each persistent member and joins the denied names with
        /// ";". For example, if only Price is denied among Name and Price, the result is "Price";
        /// if none are denied, it is an empty string.
        /// </summary>
        protected virtual string GetDeniedMembers(Type targetType, string operation, object securityObject, ISecurityExpressionEvaluator expressionEvaluator) {
            IEnumerable<string> persistentMembers = PersistentMembersHelper.GetPersistentMembers(targetType);
            var deniedMembers = new List<string>();
            foreach (var member in persistentMembers) {
                var isGranted = IsGranted(targetType, securityObject, member, operation, expressionEvaluator);
                if (!isGranted) {
                    deniedMembers.Add(member);
                }
            }
            return string.Join(";", deniedMembers);
        }

        bool IsGranted(Type objectType, object targetObject, string memberName, string operation, ISecurityExpressionEvaluator expressionEvaluator) {
            // Called with a null member name for the object-level Write and Delete checks, and
            // with a member name for per-member checks.
            var request = new NoCacheablePermissionRequest(new ServerPermissionRequest(objectType, targetObject, memberName, operation, expressionEvaluator));
            return security.IsGranted(request);
        }

        /// <summary>
        /// Looks for the client snapshot whose type name and key string are formatted the same way
        /// as in FillObject, taking the first match in a linear scan. Returns null when
        /// permissionsToCommit or the key value is null.
        /// </summary>
        private MiddleTierSecurityObject GetSourceData(object targetObject) {
            var provider = targetObject as IXPClassInfoProvider;
            MiddleTierSecurityObject result = null;
            if (provider != null && permissionsToCommit != null) {
                object targetID = provider.ClassInfo.KeyProperty.GetValue(targetObject);
                if (targetID != null) {
                    var StringKey = targetID.ToString();
                    var StringType = provider.ClassInfo.ClassType.FullName;
                    result = permissionsToCommit.FirstOrDefault(p => p.StringType == StringType && p.StringKey == StringKey);
                }
            }
            return result;
        }

        /// <summary>
        /// Skips objects for which FillObject returns null, then clears the list so the next call
        /// only sees objects collected afterwards.
        /// </summary>
        public IEnumerable<MiddleTierSecurityObject> GetSecurityObjectsData() {
            var result = new List<MiddleTierSecurityObject>();
            foreach (var parentObject in parentObjects) {
                var obj = FillObject(parentObject);
                if (obj != null) {
                    result.Add(obj);
                }
            }
            parentObjects.Clear();
            return result;
        }
        /// <summary>
        /// Instead of the collected objects, snapshots the items of their named member. Objects
        /// without that member, or where it is not a collection, contribute nothing; the list is
        /// cleared as well.
        /// </summary>
        public IEnumerable<MiddleTierSecurityObject> GetSecurityObjectsData(string refPropertyName) {
            var result = new List<MiddleTierSecurityObject>();
            foreach (var parentObject in parentObjects) {
                var provider = parentObject as IXPClassInfoProvider;
                if (provider != null) {
                    var member = provider.ClassInfo.GetMember(refPropertyName);
                    if (member != null && member.IsCollection) {
                        var collectionResult = (IEnumerable)member.GetValue(parentObject);
                        foreach (var item in collectionResult) {
                            var obj = FillObject(item);
                            if (obj != null) {
                                result.Add(obj);
                            }
                        }
                    }
                }
            }
            parentObjects.Clear();
            return result;
        }
        /// <summary>
        /// For the Read check on each persistent member, the secured layer's cached result is used
        /// when present, and a fresh permission check is made otherwise. Denied names are joined
        /// with ";".
        /// </summary>
        protected virtual string GetBlockedMembers(Type type, object targetObject) {
            IEnumerable<string> persistentMembers = PersistentMembersHelper.GetPersistentMembers(type);
            
            var deniedMembers = new List<string>();
            foreach (var member in persistentMembers) {
                bool result;
                if (securedSessionObjectLayer.TryGetIsGrantedCache(targetObject, member, out result)) {
                    if (!result) {
                        deniedMembers.Add(member);
                    }
                }
                else if (!IsGranted(type, targetObject, member, "Read", expressionEvaluator)) {
                    deniedMembers.Add(member);
                }
            }
            return string.Join(";", deniedMembers);
        }
    }
}

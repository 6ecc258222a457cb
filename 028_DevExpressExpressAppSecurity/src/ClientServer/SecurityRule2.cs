/*
 * Enforces object-level and member-level security on XPO data. SecurityRule2 answers the session's
 * questions (may this object be loaded, saved or deleted; may this member be saved; what filter or
 * member expression applies) by building permission requests for an ISelectDataSecurity and by
 * turning its criteria strings into parsed CriteriaOperator values, which it caches. Intermediate
 * (many-to-many link) objects are judged through both linked ends, and shared parts through their
 * Entity. SecurityRuleMemberValueProvider adds per-object, per-member caching of read results.
 * SecurityUpdateCriteriaFilterVisitor rewrites criteria so that their property paths start from a
 * given member name.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Text;
using DevExpress.Data.Filtering;
using DevExpress.Xpo;
using DevExpress.Xpo.Metadata;
using DevExpress.ExpressApp.DC.ClassGeneration;
using DevExpress.ExpressApp.Utils;
using DevExpress.Xpo.Helpers;
using DevExpress.Xpo.Metadata.Helpers;
namespace DevExpress.ExpressApp.Security.ClientServer {
    public class SecurityRule2 : ISecurityRule2 {
        /// <summary>
        /// Holds every class registered in the XPDictionary when the rule was built; classes added
        /// to the dictionary later are not included.
        /// </summary>
        XPClassInfo[] supportedObjectTypes;
        public XPClassInfo[] SupportedObjectTypes {
            get { return supportedObjectTypes; }
        }
        ISelectDataSecurity security;
        /// <summary>
        /// Created lazily by the first IsGrantedCore call from that call's context, then reused for
        /// every later request.
        /// </summary>
        private ISecurityExpressionEvaluator expressionEvaluator;
        /// <summary>
        /// Keyed by the combined criteria string, so identical criteria lists are parsed only once
        /// for the life of this rule.
        /// </summary>
        private Dictionary<string, CriteriaOperator> criteriaDictionary = new Dictionary<string, CriteriaOperator>();
        /// <summary>
        /// Two-level cache of CanGetMemberExpression answers, per class and then per member;
        /// entries are never removed.
        /// </summary>
        private Dictionary<XPClassInfo, Dictionary<XPMemberInfo, bool>> canGetMemberExpressionDictionary = new Dictionary<XPClassInfo, Dictionary<XPMemberInfo, bool>>();
        public SecurityRule2(XPDictionary dic, ISelectDataSecurity security) {
            supportedObjectTypes = new List<XPClassInfo>(Utils.Enumerator.Convert<XPClassInfo>(dic.Classes)).ToArray();
            // A null security is replaced with EmptySelectDataSecurity, so later calls never check
            // the field for null.
            this.security = security != null ? security : new EmptySelectDataSecurity();
        }
        /// <summary>
        /// Every permission check ends here: the request carries the object's runtime type, the
        /// object, an optional member name (null means the whole object) and the operation, and is
        /// wrapped so it is not cached.
        /// </summary>
        private bool IsGrantedCore(SecurityContext context, object targetObject, string memberName, string operation) {
            if(expressionEvaluator == null) {
                expressionEvaluator = new SimpleSecurityExpressionEvaluator(context);
            }
            IPermissionRequest permissionRequest = new NoCacheablePermissionRequest(new ServerPermissionRequest(targetObject.GetType(), targetObject, memberName, operation, expressionEvaluator, null));
            return security.IsGranted(permissionRequest);
        }
        /// <summary>
        /// A member counts as a link to persistent interface data only when both tests hold: its
        /// name starts with "Alias_" and its type is a constructed
        /// IPersistentInterfaceData&lt;T&gt;.
        /// </summary>
        private bool IsReferenceToPersistentInterfaceData(XPMemberInfo memberInfo) { return memberInfo.Name.StartsWith("Alias_") && IsPersistentInterfaceDataType(memberInfo.MemberType); }
        private bool IsPersistentInterfaceDataType(Type type) { return type.IsInterface && type.IsGenericType && type.GetGenericTypeDefinition() == typeof(IPersistentInterfaceData<>); }
        /// <summary>
        /// Joins all criteria strings with CriteriaHelper.Or, starting from the literal "default",
        /// and parses the joined string once through the parent session; an empty list returns null
        /// without parsing.
        /// </summary>
        private CriteriaOperator ParseCriteriaList(SecurityContext context, IList<string> criteriaList) {
            Guard.ArgumentNotNull(context, "context");
            Guard.ArgumentNotNull(criteriaList, "criteriaList");
            CriteriaOperator result = null;
            if(criteriaList.Count != 0) {
                string criteria = "default";
                foreach(string criteriaItem in criteriaList) {
                    criteria = CriteriaHelper.Or(criteria, criteriaItem);
                }
                // A cache hit returns the stored operator; a miss parses and stores it, so the key
                // must stay the exact joined string.
                if(!string.IsNullOrEmpty(criteria) && !criteriaDictionary.TryGetValue(criteria, out result)) {
                    result = context.ParseCriteriaOnParentSession(criteria);
                    criteriaDictionary.Add(criteria, result);
                }
            }
            return result;
        }
        /// <summary>
        /// Decides whether a member may get a security expression at all; the answer depends only
        /// on metadata, so it is computed once per class and member and then read from the cache.
        /// </summary>
        protected bool CanGetMemberExpression(XPClassInfo classInfo, XPMemberInfo memberInfo) {
            bool result = false;
            Dictionary<XPMemberInfo, bool> memberDictionary;
            if(!canGetMemberExpressionDictionary.TryGetValue(classInfo, out memberDictionary)) {
                memberDictionary = new Dictionary<XPMemberInfo, bool>();
                canGetMemberExpressionDictionary.Add(classInfo, memberDictionary);
            }
            if(!memberDictionary.TryGetValue(memberInfo, out result)) {
                // False when the class has no CLR type, is an intermediate or shared part type,
                // the member's type is a shared part, or the member is an "Alias_" link to
                // persistent interface data.
                result = classInfo.ClassType != null && !IsIntermediateObjectType(classInfo.ClassType) && !IsSharedPartType(classInfo.ClassType) && !IsSharedPartType(memberInfo.MemberType) && !IsReferenceToPersistentInterfaceData(memberInfo);
                memberDictionary.Add(memberInfo, result);
            }
            return result;
        }
        /// <summary>
        /// Covers both XPO's own IntermediateObject and the domain-component IDCIntermediateObject
        /// link types.
        /// </summary>
        internal virtual bool IsIntermediateObjectType(Type type) { return typeof(IntermediateObject).IsAssignableFrom(type) || typeof(IDCIntermediateObject).IsAssignableFrom(type); }
        internal virtual bool IsSharedPartType(Type type) { return typeof(ISharedPart).IsAssignableFrom(type); }
        /// <summary>
        /// Shared parts are checked through their owning entity; all other objects are checked
        /// directly.
        /// </summary>
        internal virtual bool IsGranted(SecurityContext context, object targetObject, string memberName, string operation, bool isParentSession) {
            bool result;
            if(!TryGetIsGrantedForSharedPart(context, targetObject, memberName, operation, isParentSession, out result)) {
                result = IsGrantedCore(context, targetObject, memberName, operation);
            }
            return result;
        }
        /// <summary>
        /// Returns true only when the object is an ISharedPart, with isGranted set from the check
        /// on its Entity; otherwise the caller must do the check itself.
        /// </summary>
        internal virtual bool TryGetIsGrantedForSharedPart(SecurityContext context, object targetObject, string memberName, string operation, bool isParentSession, out bool isGranted) {
            ISharedPart sharedPartObject = targetObject as ISharedPart;
            if(sharedPartObject != null) {
                isGranted = IsGrantedCore(context, sharedPartObject.Entity, memberName, operation);
                return true;
            }
            isGranted = false;
            return false;
        }
        /// <summary>
        /// Returns both linked objects for either kind of intermediate object; for any other object
        /// both outputs are null and the result is false.
        /// </summary>
        internal virtual bool IsIntermediateObject(object theObject, out object leftObject, out object rightObject) {
            IntermediateObject intermediateObject = theObject as IntermediateObject;
            if(intermediateObject != null) {
                leftObject = intermediateObject.LeftIntermediateObjectField;
                rightObject = intermediateObject.RightIntermediateObjectField;
                return true;
            }
            IDCIntermediateObject dcIntermediateObject = theObject as IDCIntermediateObject;
            if(dcIntermediateObject != null) {
                leftObject = dcIntermediateObject.LeftObject;
                rightObject = dcIntermediateObject.RightObject;
                return true;
            }
            leftObject = null;
            rightObject = null;
            return false;
        }
        /// <summary>
        /// A link object is granted only if the operation is granted on both ends as whole objects;
        /// e.g. a Write on a link between A and B needs Write on A and on B.
        /// </summary>
        internal virtual bool TryGetIsGrantedForIntermediateObject(SecurityContext context, object targetObject, string operation, bool isParentSession, out bool isGranted) {
            object leftObject;
            object rightObject;
            if(IsIntermediateObject(targetObject, out leftObject, out rightObject)) {
                isGranted = IsGranted(context, leftObject, null, operation, isParentSession) && IsGranted(context, rightObject, null, operation, isParentSession);
                return true;
            }
            isGranted = false;
            return false;
        }
        /// <summary>
        /// Returns null when the provider has no criteria for this member. The cast throws
        /// InvalidCastException if the security object does not implement
        /// ISecurityCriteriaProvider2.
        /// </summary>
        protected virtual CriteriaOperator GetMemberCriteriaCore(SecurityContext context, Type type, string memberName) {
            CriteriaOperator result = null;
            IList<string> memberCriteria = ((ISecurityCriteriaProvider2)security).GetMemberCriteria(type, memberName);
            if(memberCriteria != null && memberCriteria.Count != 0) {
                result = ParseCriteriaList(context, memberCriteria);
            }
            return result;
        }
        /// <summary>
        /// Picks the operation from the session state and chains the checks: a new object needs
        /// Create, then Write, then Read; a changed object needs Write, then Read; an object marked
        /// deleted needs only Delete.
        /// </summary>
        public virtual bool ValidateObjectOnSave(SecurityContext context, object targetObject) {
            bool result;
            // Link objects skip the chain and need Write on both linked objects.
            if(!TryGetIsGrantedForIntermediateObject(context, targetObject, SecurityOperations.Write, true, out result)) {
                ISessionProvider spp = targetObject as ISessionProvider;
                if(spp != null) {
                    string permissionType;
                    if(spp.Session.IsNewObject(targetObject)) {
                        permissionType = SecurityOperations.Create;
                    }
                    else {
                        permissionType = (spp.Session.IsObjectMarkedDeleted(targetObject)) ? SecurityOperations.Delete : SecurityOperations.Write;
                    }
                    result = IsGranted(context, targetObject, null, permissionType, true);
                    // After Create is granted, permissionType becomes Write, so the Write block
                    // below also adds the Read check.
                    if(permissionType == SecurityOperations.Create) {
                        // if granted for create then check Write permission.
                        if(result) {
                            permissionType = SecurityOperations.Write;
                            result = IsGranted(context, targetObject, null, permissionType, true);
                        }
                    }
                    if(permissionType == SecurityOperations.Write) {
                        // if granted for write then check Read permission.
                        if(result) {
                            result = IsGranted(context, targetObject, null, SecurityOperations.Read, true);
                        }
                    }
                }
                else {
                    // Objects without a session are allowed only when not null and their type is
                    // not secured.
                    result = targetObject != null && !SecurityStrategy.IsSecuredType(targetObject.GetType());
                }
            }
            return result;
        }
        /// <summary>
        /// Value members use object.Equals; reference members are equal when they are the same
        /// instance or when both are non-null and their key property values are equal, so two
        /// loaded copies of one record compare equal.
        /// </summary>
        bool AreEqual(XPMemberInfo memberInfo, object left, object right) {
            if(memberInfo.ReferenceType == null) {
                return object.Equals(left, right);
            }
            else if(left == right) {
                return true;
            }
            else {
                return memberInfo.ReferenceType.KeyProperty != null && left != null && right != null && object.Equals(memberInfo.ReferenceType.KeyProperty.GetValue(right), memberInfo.ReferenceType.KeyProperty.GetValue(left));
            }
        }
        /// <summary>
        /// Decides whether a loaded object may be shown to the caller.
        /// </summary>
        public virtual bool ValidateObjectOnSelect(SecurityContext context, XPClassInfo classInfo, object realObjectOnLoad) {
            Guard.ArgumentNotNull(realObjectOnLoad, "realObjectOnLoad");
            Guard.ArgumentNotNull(context, "context");
            Guard.ArgumentNotNull(classInfo, "classInfo");
            bool result;
            ISupportOptimizedPermissionRequestProcessor supportOptimizedPermissionRequestProcessor = security as ISupportOptimizedPermissionRequestProcessor;
            // When the security reports that the optimized processor is in use, every loaded
            // object passes here and no per-object Read check is made.
            if(supportOptimizedPermissionRequestProcessor != null && supportOptimizedPermissionRequestProcessor.UseOptimizedPermissionRequestProcessor) {
                result = true;
            }
            else if(!TryGetIsGrantedForIntermediateObject(context, realObjectOnLoad, SecurityOperations.Read, true, out result)) {
                result = IsGranted(context, realObjectOnLoad, null, SecurityOperations.Read, true);
            }
            return result;
        }
        /// <summary>
        /// Returns false, with criteria null, for classes with no CLR type, for link and shared
        /// part types, and when the provider returns no object criteria; otherwise returns true
        /// with the parsed filter.
        /// </summary>
        public virtual bool GetSelectFilterCriteria(SecurityContext context, XPClassInfo classInfo, out CriteriaOperator criteria) {
            Guard.ArgumentNotNull(classInfo, "classInfo");
            criteria = null;
            if(classInfo.ClassType == null) {
                return false;
            }
            if(IsIntermediateObjectType(classInfo.ClassType) || IsSharedPartType(classInfo.ClassType)) {
                return false;
            }
            IList<string> criteriaList = null;
            criteriaList = ((ISecurityCriteriaProvider2)security).GetObjectCriteria(classInfo.ClassType);
            if(criteriaList == null || criteriaList.Count == 0) {
                return false;
            }
            criteria = ParseCriteriaList(context, criteriaList);
            return true;
        }
        /// <summary>
        /// Returns true when a member value must not be written back. Without Read, a value that is
        /// null or the type's default is skipped only if the loaded value was null, e.g. an int of
        /// 0 against a null loaded value. With Read but no Write, an unchanged value is skipped; a
        /// changed value returns false and is left to ValidateMemberOnSave.
        /// </summary>
        public virtual bool IsDoNotSaveMember(SecurityContext securityContext, object theObject, XPMemberInfo memberInfo, object value, object valueOnLoad) {
            Guard.ArgumentNotNull(theObject, "theObject");
            Guard.ArgumentNotNull(memberInfo, "memberInfo");
            if(!IsGranted(securityContext, theObject, memberInfo.Name, SecurityOperations.Read, true)) {
                if((value == null || value.Equals(DefaultValuesHelper.GetDefaultValue(XafTypesInfo.Instance.FindTypeInfo(memberInfo.MemberType)))) && valueOnLoad == null) {
                    return true;
                }
            }
            else if(!IsGranted(securityContext, theObject, memberInfo.Name, SecurityOperations.Write, true)) {
                if(AreEqual(memberInfo, value, valueOnLoad)) {
                    return true;
                }
            }
            return false;
        }
        public virtual bool ValidateMemberOnSave(SecurityContext context, XPMemberInfo memberInfo, object targetObject) {
            Guard.ArgumentNotNull(targetObject, "targetObject");
            Guard.ArgumentNotNull(memberInfo, "memberInfo");
            // Members that link shared parts, "_Instance" and "*_Data" members of shared parts,
            // and "Alias_" links to persistent interface data are always allowed to be saved, with
            // no permission check.
            if(IsSharedPartType(memberInfo.MemberType) || memberInfo.Name == "_Instance" && IsSharedPartType(targetObject.GetType()) ||
                memberInfo.Name.EndsWith("_Data") && IsSharedPartType(targetObject.GetType()) && IsPersistentInterfaceDataType(memberInfo.MemberType) || IsReferenceToPersistentInterfaceData(memberInfo)) {
                return true;
            }
            object leftObject;
            object rightObject;
            // Members of link objects are always allowed; the link itself is checked in
            // ValidateObjectOnSave.
            if(IsIntermediateObject(targetObject, out leftObject, out rightObject)) {
                return true;
            }
            return IsGranted(context, targetObject, memberInfo.Name, SecurityOperations.Write, true);
        }
        /// <summary>
        /// Link objects need Write, not Delete, on both linked objects; any other object needs
        /// Delete on itself.
        /// </summary>
        public virtual bool ValidateObjectOnDelete(SecurityContext context, XPClassInfo classInfo, object realObjectOnLoad) {
            bool result;
            if(!TryGetIsGrantedForIntermediateObject(context, realObjectOnLoad, SecurityOperations.Write, true, out result)) {
                result = IsGranted(context, realObjectOnLoad, null, SecurityOperations.Delete, true);
            }
            return result;
        }
        /// <summary>
        /// Produces a select-time expression for a member: if the parsed member criteria equal the
        /// constant false criteria, the member always reads as null; otherwise Iif(criteria,
        /// member, null) keeps the value only in rows that satisfy the criteria.
        /// </summary>
        public virtual bool GetSelectMemberExpression(SecurityContext context, XPClassInfo classInfo, XPMemberInfo memberInfo, out CriteriaOperator expression) {
            Guard.ArgumentNotNull(classInfo, "classInfo");
            Guard.ArgumentNotNull(memberInfo, "memberInfo");
            bool result = false;
            expression = null;
            if(CanGetMemberExpression(classInfo, memberInfo)) {
                expression = GetMemberCriteriaCore(context, classInfo.ClassType, memberInfo.Name);
                // No member criteria means no expression and a false result, so the member is
                // selected as stored.
                if(!ReferenceEquals(expression, null)) {
                    result = true;
                    // if the object is not visible - set the value to null
                    if(CriteriaOperator.CriterionEquals(expression, ServerPermissionRequestProcessor.FalseCriteriaOperator)) {
                        expression = new OperandValue(null);
                    }
                    else {
                        expression = new FunctionOperator(FunctionOperatorType.Iif, expression, new OperandProperty(memberInfo.Name), new OperandValue(null));
                    }
                }
            }
            return result;
        }
        [Browsable(false), EditorBrowsable(EditorBrowsableState.Never), DXHelpExclude(true)]
        public virtual bool GetMemberExpression(SecurityContext context, XPClassInfo classInfo, XPMemberInfo memberInfo, out CriteriaOperator expression) {
            Guard.ArgumentNotNull(classInfo, "classInfo");
            Guard.ArgumentNotNull(memberInfo, "memberInfo");
            expression = null;
            if(classInfo.ClassType == null) {
                return false;
            }
            if(IsIntermediateObjectType(classInfo.ClassType) || IsSharedPartType(classInfo.ClassType) || IsSharedPartType(memberInfo.MemberType) || IsReferenceToPersistentInterfaceData(memberInfo)) {
                return false;
            }
            IList<string> criteriaList = null;
            criteriaList = ((ISecurityCriteriaProvider2)security).GetMemberCriteria(classInfo.ClassType, memberInfo.Name);
            if(criteriaList == null || criteriaList.Count == 0) {
                expression = null;
                return false;
            }
            CriteriaOperator criteria = ParseCriteriaList(context, criteriaList);
            if(CriteriaOperator.CriterionEquals(criteria, ServerPermissionRequestProcessor.FalseCriteriaOperator)) {
                expression = new OperandValue(null);
            }
            else {
                expression = criteria;
            }
            return true;
        }
    }
    /// <summary>
    /// Returns member values through security: a member whose criteria the object does not fit
    /// reads as null.
    /// </summary>
    public class SecurityRuleMemberValueProvider : SecurityRule2, IMemberValueProvider {
        /// <summary>
        /// Keyed by the target object and then by member name; results stay for the life of the
        /// provider, so permission changes after a first read are not picked up for that object.
        /// </summary>
        private Dictionary<object, Dictionary<string, bool>> isGrantedMembersCache = new Dictionary<object, Dictionary<string, bool>>();
        public SecurityRuleMemberValueProvider(XPDictionary dic, ISelectDataSecurity security)
            : base(dic, security) {
        }
        /// <summary>
        /// Returns true only when a cached result exists for this object and member; a null object
        /// or an empty member name always gives false.
        /// </summary>
        internal bool TryGetIsGrantedCache(object targetObject, string memberName, out bool resultIsGranted) {
            bool result = false;
            resultIsGranted = false;
            Dictionary<string, bool> isGrantedMemberDictionary;
            if(targetObject != null && !string.IsNullOrEmpty(memberName) && isGrantedMembersCache.TryGetValue(targetObject, out isGrantedMemberDictionary)) {
                result = isGrantedMemberDictionary.TryGetValue(memberName, out resultIsGranted);
            }
            return result;
        }
        #region IMemberValueProvider Members
        /// <summary>
        /// Computes the member's read result once per object and member, then returns null or the
        /// real value from cache.
        /// </summary>
        public virtual object GetMemberValue(SecurityContext context, XPClassInfo classInfo, XPMemberInfo memberInfo, object targetObject) {
            Guard.ArgumentNotNull(classInfo, "classInfo");
            Guard.ArgumentNotNull(memberInfo, "memberInfo");
            Guard.ArgumentNotNull(targetObject, "targetObject");
            bool isGranted;
            Dictionary<string, bool> isGrantedMemberDictionary;
            if(!isGrantedMembersCache.TryGetValue(targetObject, out isGrantedMemberDictionary)) {
                isGrantedMemberDictionary = new Dictionary<string, bool>();
                isGrantedMembersCache.Add(targetObject, isGrantedMemberDictionary);
            }
            if(!isGrantedMemberDictionary.TryGetValue(memberInfo.Name, out isGranted)) {
                // Members with no criteria, or for which CanGetMemberExpression is false, count as
                // granted.
                isGranted = true;
                if(CanGetMemberExpression(classInfo, memberInfo)) {
                    CriteriaOperator criteria = GetMemberCriteriaCore(context, classInfo.ClassType, memberInfo.Name);
                    if(!ReferenceEquals(criteria, null)) {
                        // Evaluates the member criteria against this single object through the
                        // context.
                        isGranted = context.Fit(classInfo, criteria, targetObject);
                    }
                }
                isGrantedMemberDictionary.Add(memberInfo.Name, isGranted);
            }
            if(!isGranted) {
                return null;
            }
            return memberInfo.GetValue(targetObject);
        }
        #endregion
    }
    /// <summary>
    /// Rewrites criteria so they are evaluated from a member of another object: for name "Owner",
    /// "Age" becomes "Owner.Age" and "This" becomes "Owner". Property names are changed on the
    /// existing operand objects, so the input criteria are modified too.
    /// </summary>
    public class SecurityUpdateCriteriaFilterVisitor : Data.Filtering.Helpers.ClientCriteriaVisitorBase {
        /// <summary>
        /// Prefix set by each Update call before visiting.
        /// </summary>
        string name;
        /// <summary>
        /// True while inside an aggregate or join, where only parent references ("^.") are
        /// rewritten.
        /// </summary>
        bool processParentRelatingOperator;
        protected override CriteriaOperator Visit(OperandProperty operand) {
            if(processParentRelatingOperator) {
                // Inside an aggregate, "^.Id" becomes "^.Owner.Id" for name "Owner", since the
                // parent now lies behind that member; other nested properties are left as they
                // are.
                if(operand.PropertyName.StartsWith("^.")) {
                    string propertyName = operand.PropertyName.Insert(2, name + '.');
                    operand.PropertyName = propertyName;
                }
                return operand;
            }
            if(!ReferenceEquals(operand, null)) {
                string propertyName = operand.PropertyName.Insert(0, name + '.');
                if(operand.PropertyName == "This") {
                    propertyName = name;
                }
                operand.PropertyName = propertyName;
            }
            return base.Visit(operand);
        }
        /// <summary>
        /// The collection path gets the prefix, e.g. "Items" becomes "Owner.Items", then the flag
        /// is raised so the aggregate's own condition keeps its names; a nested aggregate is
        /// returned unchanged.
        /// </summary>
        protected override CriteriaOperator Visit(AggregateOperand theOperand, bool processCollectionProperty) {
            if(processParentRelatingOperator) {
                return theOperand;
            }
            if(!ReferenceEquals(theOperand, null)) {
                theOperand.CollectionProperty.PropertyName = theOperand.CollectionProperty.PropertyName.Insert(0, name + '.');
                processParentRelatingOperator = true;
            }
            // The flag is reset after the visit, so properties after the aggregate are prefixed
            // again.
            CriteriaOperator result = base.Visit(theOperand, processCollectionProperty);
            processParentRelatingOperator = false;
            return result;
        }
        protected override CriteriaOperator Visit(DevExpress.Data.Filtering.FunctionOperator theOperator) {
            return base.Visit(theOperator);
        }
        /// <summary>
        /// Visits a parsed criteria tree with the given prefix; name is stored on the instance, so
        /// one visitor should not run two updates at once.
        /// </summary>
        public virtual CriteriaOperator Update(CriteriaOperator criteriaOperator, string name) {
            this.name = name;
            return criteriaOperator.Accept(this);
        }
        /// <summary>
        /// Parses a criteria string, rewrites it and turns it back into a string.
        /// </summary>
        public virtual string Update(string criteriaOperator, string name) {
            this.name = name;
            // The handlers keep custom user values as UserCustomValue with their Tag and Data, so
            // they survive parse and ToString unchanged; the events are static, so the handlers
            // are attached process-wide while this runs.
            CriteriaOperator.UserValueParse += new EventHandler<UserValueProcessingEventArgs>(CriteriaOperator_UserValueParse);
            CriteriaOperator.UserValueToString += new EventHandler<UserValueProcessingEventArgs>(CriteriaOperator_UserValueToString);
            string result;
            bool prevSupressExceptionOnParse = XpoObjectInCriteriaProcessingHelper.Tweaks.SuppressExceptionsOnParse;
            // Parse exceptions for XPO objects in criteria are suppressed during this call; the
            // previous setting and both event handlers are restored in finally even if parsing
            // throws.
            XpoObjectInCriteriaProcessingHelper.Tweaks.SuppressExceptionsOnParse = true;
            try {
                result = CriteriaOperator.Parse(criteriaOperator).Accept(this).ToString();
            }
            finally {
                XpoObjectInCriteriaProcessingHelper.Tweaks.SuppressExceptionsOnParse = prevSupressExceptionOnParse;
                CriteriaOperator.UserValueParse -= new EventHandler<UserValueProcessingEventArgs>(CriteriaOperator_UserValueParse);
                CriteriaOperator.UserValueToString -= new EventHandler<UserValueProcessingEventArgs>(CriteriaOperator_UserValueToString);
            }
            return result;
        }
        static void CriteriaOperator_UserValueToString(object sender, DevExpress.Data.Filtering.UserValueProcessingEventArgs e) {
            UserCustomValue val = e.Value as UserCustomValue;
            if(val != null) {
                e.Tag = val.Tag;
                e.Data = val.Data;
                e.Handled = true;
            }
        }
        /// <summary>
        /// Wraps any parsed user value so UserValueToString can write it back with the same Tag and
        /// Data.
        /// </summary>
        static void CriteriaOperator_UserValueParse(object sender, DevExpress.Data.Filtering.UserValueProcessingEventArgs e) {
            e.Handled = true;
            UserCustomValue userValue = new UserCustomValue() { Tag = e.Tag, Data = e.Data };
            e.Value = userValue;
        }
        protected override CriteriaOperator Visit(BetweenOperator theOperator) {
            return base.Visit(theOperator);
        }
        protected override CriteriaOperator Visit(BinaryOperator theOperator) {
            return base.Visit(theOperator);
        }
        /// <summary>
        /// Join operands are visited with the flag raised, so only "^." references inside them get
        /// the prefix; a join nested in another aggregate or join is returned unchanged.
        /// </summary>
        protected override CriteriaOperator Visit(JoinOperand theOperand) {
            if(processParentRelatingOperator) {
                return theOperand;
            }
            processParentRelatingOperator = true;
            CriteriaOperator result = base.Visit(theOperand);
            processParentRelatingOperator = false;
            return result;
        }
        protected override CriteriaOperator Visit(GroupOperator theOperator) {
            return base.Visit(theOperator);
        }
        protected override CriteriaOperator Visit(InOperator theOperator) {
            return base.Visit(theOperator);
        }
        protected override CriteriaOperator Visit(OperandValue theOperand) {
            return base.Visit(theOperand);
        }
        protected override CriteriaOperator Visit(UnaryOperator theOperator) {
            return base.Visit(theOperator);
        }
    }
}

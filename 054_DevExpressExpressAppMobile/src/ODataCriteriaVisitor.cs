/*
 * Converts a criteria operator into an OData filter string or a JS array form for one object type.
 * Both static entry points clone the criteria first, because the visits rewrite property names and
 * operand values in place. Process walks the tree through the base visitor. Each property visit
 * checks the member, extends reference paths to their key, and stores the member in
 * currentMemberInfo. A later value visit reads that member to turn objects into keys and enum
 * names into integers. Any failure is logged and rethrown as InvalidOperationException with the
 * criteria text.
 */
using System;
using DevExpress.ExpressApp.DC;
using DevExpress.ExpressApp.Utils;
using DevExpress.Persistent.Base;
using DevExpress.Data.WcfLinq.Helpers;
using DevExpress.Data.Filtering;
using DevExpress.Data.Filtering.Helpers;

namespace DevExpress.ExpressApp.Mobile {
    public class ODataCriteriaVisitor : ClientCriteriaVisitorBase {
        #region Static members
        /// <summary>
        /// Returns an empty string when the processed criteria is null. The caller's operator is
        /// left untouched because only the clone is visited.
        /// </summary>
        public static string ConvertToODataString(CriteriaOperator criteriaOperator, Type objectType, bool criteriaForClient = false) {
            var visitor = new ODataCriteriaVisitor(objectType, criteriaForClient);
            var clonedCriteria = CriteriaOperator.Clone(criteriaOperator);
            return visitor.ConvertToODataString(clonedCriteria);
        }
        /// <summary>
        /// Works like ConvertToODataString but returns whatever CriteriaToJSArrayProcessor builds.
        /// A null criteria yields string.Empty, not an array.
        /// </summary>
        public static object ConvertToJSArray(CriteriaOperator criteriaOperator, Type objectType, bool criteriaForClient = false) {
            var visitor = new ODataCriteriaVisitor(objectType, criteriaForClient);
            var clonedCriteria = CriteriaOperator.Clone(criteriaOperator);
            return visitor.ConvertToJSArray(clonedCriteria);
        }
        #endregion
        private Type objectType;
        /// <summary>
        /// Written by each property visit and read by the value visits after it. It is never reset,
        /// so the last property found stays in effect for every later value.
        /// </summary>
        private IMemberInfo currentMemberInfo;
        /// <summary>
        /// When true, operands starting with "@" are rejected and single quotes in the output
        /// string are escaped.
        /// </summary>
        private bool criteriaForClient;
        private ODataCriteriaVisitor(Type objectType, bool criteriaForClient) {
            Guard.ArgumentNotNull(objectType, "objectType");
            this.objectType = objectType;
            this.criteriaForClient = criteriaForClient;
        }
        protected override CriteriaOperator Visit(OperandValue operand) {
            var stringOperand = operand.Value as string;
            // Client criteria cannot carry parameters, so a string such as "@CurrentUser" throws
            // here.
            if(criteriaForClient && stringOperand != null && stringOperand.StartsWith("@")) {
                throw new InvalidOperationException("Cannot use parameters in the client's criteries");
            }
            if(currentMemberInfo != null) {
                // For a reference member the object operand becomes its key value. This matches
                // the property path that was extended to "Member.Key" in the property visit.
                if(currentMemberInfo.MemberTypeInfo.KeyMember != null) {
                    operand.Value = currentMemberInfo.MemberTypeInfo.KeyMember.GetValue(operand.Value);
                } else if(currentMemberInfo.MemberType.IsEnum) {
                    // An enum member compared with a name string is converted by name; "Active"
                    // becomes that enum member's integer.
                    operand.Value = (int)Enum.Parse(currentMemberInfo.MemberType, operand.Value.ToString());
                }
            }
            // Any enum value becomes its integer, whether or not a member was recorded.
            if(operand.Value is Enum) {
                operand.Value = (int)operand.Value;
            }
            return operand;
        }
        private object ConvertToJSArray(CriteriaOperator criteriaOperator) {
            try {
                criteriaOperator = Process(criteriaOperator);
                if(ReferenceEquals(criteriaOperator, null)) return string.Empty;
                var proc = new CriteriaToJSArrayProcessor(objectType);
                var newCriteria = proc.Process(criteriaOperator);
                return newCriteria;
            } catch(Exception e) {
                var printCriteria = ReferenceEquals(criteriaOperator, null) ? "null" : criteriaOperator.ToString();
                var errorMessage = string.Format("Cannot convert the following criteria: '{0}'. InnerException: {1}", printCriteria, e.Message);
                Tracing.Tracer.LogError(errorMessage);
                throw new InvalidOperationException(errorMessage, e);
            }
        }
        private string ConvertToODataString(CriteriaOperator criteriaOperator) {
            try {
                criteriaOperator = Process(criteriaOperator);
                if(ReferenceEquals(criteriaOperator, null)) return string.Empty;
                var proc = new CriteriaToString(objectType ?? typeof(object));
                var newCriteria = proc.Process(criteriaOperator);
                if(criteriaForClient) {
                    // Backslash-escapes each single quote for client use, so O'Brien becomes
                    // O\'Brien.
                    newCriteria = newCriteria.Replace("\'", "\\\'");
                }
                return newCriteria;
            } catch(Exception e) {
                var printCriteria = ReferenceEquals(criteriaOperator, null) ? "null" : criteriaOperator.ToString();
                var errorMessage = string.Format("Cannot convert the following criteria: '{0}'. InnerException: {1}", printCriteria, e.Message);
                Tracing.Tracer.LogError(errorMessage);
                throw new InvalidOperationException(errorMessage, e);
            }
        }
        protected override CriteriaOperator Visit(OperandProperty operand) {
            // If the type is unknown to XafTypesInfo, no checks or path rewrites happen and
            // currentMemberInfo keeps its earlier value.
            var typeInfo = XafTypesInfo.Instance.FindTypeInfo(objectType);
            if(typeInfo != null) {
                currentMemberInfo = typeInfo.FindMember(operand.PropertyName);
                string errorString = null;
                // Rejects members that are missing, that are collections, or that are neither
                // persistent nor aliased. The member's own description is appended when it was
                // found.
                if(currentMemberInfo == null) {
                    errorString = String.Format("Cannot find the member '{0}' of type '{1}", operand.PropertyName, typeInfo);
                } else if(currentMemberInfo.IsList) {
                    errorString = "Collections properties are not supported in criteria.";
                } else if(!currentMemberInfo.IsPersistent && !currentMemberInfo.IsAliased) {
                    errorString = "Cannot use non-persistent properties in criteria.";
                }
                if(!string.IsNullOrEmpty(errorString)) {
                    if(currentMemberInfo != null) {
                        errorString += " Additional information: " + currentMemberInfo.ToString();
                    }
                    throw new InvalidOperationException(errorString);
                }
                // A reference property is compared through its key. For example, "Customer"
                // becomes "Customer.ID" when the referenced type's key member is named ID.
                if(currentMemberInfo.MemberTypeInfo.KeyMember != null) {
                    operand.PropertyName = operand.PropertyName + "." + currentMemberInfo.MemberTypeInfo.KeyMember.Name;
                }
            }
            CriteriaOperator result = base.Visit(operand);
            return result;
        }
        /// <summary>
        /// Function operators are returned without visiting their operands. Properties and values
        /// inside them therefore get no checks and no key or enum conversion.
        /// </summary>
        protected override CriteriaOperator Visit(FunctionOperator theOperator) {
            return theOperator;
        }
    }
}

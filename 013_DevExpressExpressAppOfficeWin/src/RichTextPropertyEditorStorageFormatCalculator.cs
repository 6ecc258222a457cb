/*
 * A model visibility rule that shows a property only when the member's type is string and its
 * editor alias can take RichTextPropertyEditor. A member of any other type, or of an unknown type,
 * hides it.
 */
using System;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Office.Win;

namespace DevExpress.ExpressApp.Office.Win {
    public class RichTextPropertyEditorStorageFormatCalculator : VisibilityCalculatorBase, IModelIsVisible {
        #region IModelIsVisible Members
        public bool IsVisible(IModelNode node, string propertyName) {
            Type type = GetPropertyType(node);
            return type == typeof(string) && ModelPropertyEditorCalculator.IsPropertyAssignableFromEditorAlias(node, "RichTextPropertyEditor");
        }
        /// <summary>
        /// Returns null for a node that is not an IModelMember or has no MemberInfo, and null never
        /// equals typeof(string).
        /// </summary>
        private static Type GetPropertyType(IModelNode node) {
            Type result = null;
            IModelMember member = node as IModelMember;
            if(member != null && member.MemberInfo != null) {
                result = member.MemberInfo.MemberType;
            }
            return result;
        }
        #endregion
    }
}

/*
 * Reuses the comment item typed style for XpfCommentInplaceEditor by returning that type from
 * GetTargetType. The trigger extension declares no members of its own.
 */
using System;

namespace DevExpress.Xpf.Spreadsheet.Internal.TypedStyles {
    #region XpfCommentInplaceEditor
    public class XpfCommentInplaceEditorStyle : CommentItemStyle {
        protected override Type GetTargetType() { return typeof(XpfCommentInplaceEditor); }
    }
    public class XpfCommentInplaceEditorTriggerExtension : CommentItemTriggerExtension {
    }
    #endregion
}

// Stand-in for the model's helpers that the framework's office module 013 uses: whether a member holds an image, and the visibility calculators of editor-specific model settings.
using System;
using DevExpress.ExpressApp.DC;
using DevExpress.Persistent.Base;

namespace DevExpress.ExpressApp.Model {
    public abstract partial class ModelNodesGeneratorBase {
        /// <summary>Whether the member holds an image as bytes: a byte[] member shown by an image editor (its editor alias names one).</summary>
        public static bool IsBinaryImage(IMemberInfo member) {
            if(member == null || member.MemberType != typeof(byte[])) return false;
            var alias = member.FindAttribute<EditorAliasAttribute>();
            return alias != null && alias.Alias != null && alias.Alias.IndexOf("Image", StringComparison.OrdinalIgnoreCase) >= 0;
        }
    }
}

namespace DevExpress.ExpressApp.Model.Core {
    /// <summary>Base of the calculators that say whether a model property is shown in the model editor.</summary>
    public abstract class VisibilityCalculatorBase { }
}

namespace DevExpress.ExpressApp.Model {
    public static class ModelPropertyEditorCalculator {
        /// <summary>Whether the node's member is edited by the editor of that alias: the view item's editor type is named after it, or the member's EditorAlias says it.</summary>
        public static bool IsPropertyAssignableFromEditorAlias(IModelNode node, string editorAlias) {
            var viewItem = node as IModelMemberViewItem;
            if(viewItem != null && viewItem.PropertyEditorType != null && viewItem.PropertyEditorType.Name == editorAlias) return true;
            IModelMember member = viewItem != null ? viewItem.ModelMember : node as IModelMember;
            var alias = member != null && member.MemberInfo != null ? member.MemberInfo.FindAttribute<EditorAliasAttribute>() : null;
            return alias != null && alias.Alias == editorAlias;
        }
    }
}

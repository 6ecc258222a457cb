/*
 * Narrows the super-tip item typed style to CommentSuperTipItem by overriding only the target
 * type; the trigger extension inherits all of its members from SuperTipItemTriggerExtension.
 */
using System;
using System.Windows;
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.RichEdit;

namespace DevExpress.Xpf.RichEdit.TypedStyles {
    public class CommentSuperTipItemStyle : SuperTipItemStyle {
        protected override Type GetTargetType() {
            return typeof(CommentSuperTipItem);
        }
    }
    public class CommentSuperTipItemTriggerExtension : SuperTipItemTriggerExtension {
    }
}

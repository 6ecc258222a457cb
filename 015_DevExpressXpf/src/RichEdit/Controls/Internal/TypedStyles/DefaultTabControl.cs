/*
 * Gives DefaultTabControl a typed style whose only override names that control as the target type,
 * plus a trigger extension that adds no members to ControlTriggerExtension.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class DefaultTabControlStyle : ControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(DefaultTabControl);
        }
    }
    public class DefaultTabControlTriggerExtension : ControlTriggerExtension
    {
    }
}

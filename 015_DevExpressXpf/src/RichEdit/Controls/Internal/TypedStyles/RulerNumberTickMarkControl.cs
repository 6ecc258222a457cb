/*
 * Supplies a typed style for RulerNumberTickMarkControl that changes only the target type of
 * ControlStyle, with a trigger extension that adds no members.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class RulerNumberTickMarkControlStyle : ControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(RulerNumberTickMarkControl);
        }
    }
    public class RulerNumberTickMarkControlTriggerExtension : ControlTriggerExtension
    {
    }
}

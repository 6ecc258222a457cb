/*
 * Supplies a typed style for RulerTickMarkControl, overriding only GetTargetType of ControlStyle,
 * and a trigger extension with nothing added.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class RulerTickMarkControlStyle : ControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(RulerTickMarkControl);
        }
    }
    public class RulerTickMarkControlTriggerExtension : ControlTriggerExtension
    {
    }
}

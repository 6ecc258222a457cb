/*
 * Supplies a typed style targeting HorizontalRulerSpaceAreaControl, derived straight from
 * ControlStyle rather than the ruler style, plus a trigger extension with no added members.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class HorizontalRulerSpaceAreaControlStyle : ControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(HorizontalRulerSpaceAreaControl);
        }
    }
    public class HorizontalRulerSpaceAreaControlTriggerExtension : ControlTriggerExtension
    {
    }
}

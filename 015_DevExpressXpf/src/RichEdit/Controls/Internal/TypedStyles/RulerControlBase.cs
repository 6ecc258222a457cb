/*
 * Base typed style for rulers: it targets RulerControlBase, and HorizontalRulerControlStyle and
 * VerticalRulerControlStyle derive from it, as their trigger extensions derive from the empty one
 * here.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class RulerControlBaseStyle : ControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(RulerControlBase);
        }
    }
    public class RulerControlBaseTriggerExtension : ControlTriggerExtension
    {
    }
}

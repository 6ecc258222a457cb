/*
 * Specialises the ruler base typed style for HorizontalRulerControl; only GetTargetType is
 * overridden, and the trigger extension inherits everything from RulerControlBaseTriggerExtension.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class HorizontalRulerControlStyle : RulerControlBaseStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(HorizontalRulerControl);
        }
    }
    public class HorizontalRulerControlTriggerExtension : RulerControlBaseTriggerExtension
    {
    }
}

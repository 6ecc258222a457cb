/*
 * Targets TabTypeToggleBackgroundControl with a ControlStyle subclass whose single override
 * reports that type, alongside a trigger extension that declares no members.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class TabTypeToggleBackgroundControlStyle : ControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(TabTypeToggleBackgroundControl);
        }
    }
    public class TabTypeToggleBackgroundControlTriggerExtension : ControlTriggerExtension
    {
    }
}

/*
 * Targets TabTypeToggleHotZoneControl with a style built on ControlStyle rather than the
 * horizontal hot-zone style, so no visibility wrappers are inherited; the trigger extension is
 * empty.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class TabTypeToggleHotZoneControlStyle : ControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(TabTypeToggleHotZoneControl);
        }
    }
    public class TabTypeToggleHotZoneControlTriggerExtension : ControlTriggerExtension
    {
    }
}

/*
 * Targets DisabledHotZoneControl with a style built on ControlStyle rather than
 * HorizontalHotZoneControlStyle, so it has no DisabledVisibility or EnabledVisibility setters; the
 * trigger extension is empty.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class DisabledHotZoneControlStyle : ControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(DisabledHotZoneControl);
        }
    }
    public class DisabledHotZoneControlTriggerExtension : ControlTriggerExtension
    {
    }
}

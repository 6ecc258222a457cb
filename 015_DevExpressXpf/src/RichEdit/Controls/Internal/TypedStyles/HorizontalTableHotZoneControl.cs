/*
 * Retargets the horizontal hot-zone style at HorizontalTableHotZoneControl through GetTargetType
 * alone, so the Disabled and Enabled visibility wrappers are inherited unchanged.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class HorizontalTableHotZoneControlStyle : HorizontalHotZoneControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(HorizontalTableHotZoneControl);
        }
    }
    public class HorizontalTableHotZoneControlTriggerExtension : HorizontalHotZoneControlTriggerExtension
    {
    }
}
